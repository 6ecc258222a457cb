<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_gerente_virtual
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerente_virtual))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnTesteSms = New DevExpress.XtraEditors.SimpleButton()
        Me.chkTodos = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTelefone = New DevExpress.XtraEditors.TextEdit()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.txtDdd = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlTelefones = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTelefones = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkAtivarGerenteVirtual = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarReabertura = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarExclusao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciraTransferencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarCancelametoCupom = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarOcorrencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarCancelamentoLancamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDesconto = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarEsperaBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCancelamentoExpedicao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarExpedicao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarFinalizaDelivery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarDesagrupamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGerenciarContaSemServico = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgrupamento = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGrdTelefones = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGrpChecksGerenteVirtual = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lciCtrlGrp = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciChkSemServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkCancelamentoExpedicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkReabertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkExclusao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkGerenciarCancelamentoLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkMarcarTodosGerentes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkAgrupamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkExpedicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkFinalizaDelivery = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkDesagrupamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkOcorrencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkEsperaBalcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkCancelamentoCupom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkTransferencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkAtivarGerenteVirtual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnTesteSms = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.chkTodos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTelefones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTelefones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarGerenteVirtual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarReabertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarExclusao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciraTransferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarCancelametoCupom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarOcorrencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarCancelamentoLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarEsperaBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCancelamentoExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarFinalizaDelivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarDesagrupamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerenciarContaSemServico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgrupamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdTelefones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrpChecksGerenteVirtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCtrlGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkSemServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkCancelamentoExpedicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkReabertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkExclusao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkGerenciarCancelamentoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkMarcarTodosGerentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkAgrupamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkExpedicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkFinalizaDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkDesagrupamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkOcorrencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkEsperaBalcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkCancelamentoCupom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkAtivarGerenteVirtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnTesteSms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnTesteSms)
        Me.lcBase.Controls.Add(Me.chkTodos)
        Me.lcBase.Controls.Add(Me.txtTelefone)
        Me.lcBase.Controls.Add(Me.txtNome)
        Me.lcBase.Controls.Add(Me.txtDdd)
        Me.lcBase.Controls.Add(Me.grdControlTelefones)
        Me.lcBase.Controls.Add(Me.chkAtivarGerenteVirtual)
        Me.lcBase.Controls.Add(Me.chkGerenciarReabertura)
        Me.lcBase.Controls.Add(Me.chkGerenciarExclusao)
        Me.lcBase.Controls.Add(Me.chkGerenciraTransferencia)
        Me.lcBase.Controls.Add(Me.chkGerenciarCancelametoCupom)
        Me.lcBase.Controls.Add(Me.chkGerenciarOcorrencia)
        Me.lcBase.Controls.Add(Me.chkGerenciarCancelamentoLancamento)
        Me.lcBase.Controls.Add(Me.chkDesconto)
        Me.lcBase.Controls.Add(Me.chkGerenciarEsperaBalcao)
        Me.lcBase.Controls.Add(Me.chkCancelamentoExpedicao)
        Me.lcBase.Controls.Add(Me.chkGerenciarExpedicao)
        Me.lcBase.Controls.Add(Me.chkGerenciarFinalizaDelivery)
        Me.lcBase.Controls.Add(Me.chkGerenciarDesagrupamento)
        Me.lcBase.Controls.Add(Me.chkGerenciarContaSemServico)
        Me.lcBase.Controls.Add(Me.chkAgrupamento)
        Me.lcBase.Controls.Add(Me.btnSalvar)
        Me.lcBase.Controls.Add(Me.LabelControl1)
        Me.lcBase.Controls.Add(Me.SimpleButton1)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(475, 274, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 700)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnTesteSms
        '
        Me.btnTesteSms.ImageOptions.Image = CType(resources.GetObject("btnTesteSms.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTesteSms.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnTesteSms.Location = New System.Drawing.Point(922, 311)
        Me.btnTesteSms.LookAndFeel.SkinName = "McSkin"
        Me.btnTesteSms.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTesteSms.Name = "btnTesteSms"
        Me.btnTesteSms.Size = New System.Drawing.Size(60, 40)
        Me.btnTesteSms.TabIndex = 20
        Me.btnTesteSms.ToolTip = "Enviar um SMS de teste"
        '
        'chkTodos
        '
        Me.chkTodos.Location = New System.Drawing.Point(870, 115)
        Me.chkTodos.MaximumSize = New System.Drawing.Size(100, 0)
        Me.chkTodos.Name = "chkTodos"
        Me.chkTodos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTodos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkTodos.Properties.Caption = "Todos"
        Me.chkTodos.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkTodos.Size = New System.Drawing.Size(100, 19)
        Me.chkTodos.TabIndex = 1
        '
        'txtTelefone
        '
        Me.txtTelefone.Location = New System.Drawing.Point(762, 327)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefone.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefone.Properties.MaxLength = 9
        Me.txtTelefone.Size = New System.Drawing.Size(156, 20)
        Me.txtTelefone.TabIndex = 18
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(42, 327)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNome.Size = New System.Drawing.Size(679, 20)
        Me.txtNome.TabIndex = 16
        '
        'txtDdd
        '
        Me.txtDdd.EnterMoveNextControl = True
        Me.txtDdd.Location = New System.Drawing.Point(725, 327)
        Me.txtDdd.Name = "txtDdd"
        Me.txtDdd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDdd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDdd.Properties.MaxLength = 2
        Me.txtDdd.Size = New System.Drawing.Size(33, 20)
        Me.txtDdd.TabIndex = 17
        '
        'grdControlTelefones
        '
        Me.grdControlTelefones.Location = New System.Drawing.Point(42, 381)
        Me.grdControlTelefones.MainView = Me.grdViewTelefones
        Me.grdControlTelefones.Name = "grdControlTelefones"
        Me.grdControlTelefones.Size = New System.Drawing.Size(940, 277)
        Me.grdControlTelefones.TabIndex = 19
        Me.grdControlTelefones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTelefones})
        '
        'grdViewTelefones
        '
        Me.grdViewTelefones.GridControl = Me.grdControlTelefones
        Me.grdViewTelefones.Name = "grdViewTelefones"
        '
        'chkAtivarGerenteVirtual
        '
        Me.chkAtivarGerenteVirtual.Location = New System.Drawing.Point(42, 80)
        Me.chkAtivarGerenteVirtual.Name = "chkAtivarGerenteVirtual"
        Me.chkAtivarGerenteVirtual.Properties.Caption = "Gerente Virtual Ativo"
        Me.chkAtivarGerenteVirtual.Size = New System.Drawing.Size(122, 19)
        Me.chkAtivarGerenteVirtual.TabIndex = 0
        '
        'chkGerenciarReabertura
        '
        Me.chkGerenciarReabertura.Location = New System.Drawing.Point(54, 138)
        Me.chkGerenciarReabertura.MaximumSize = New System.Drawing.Size(150, 0)
        Me.chkGerenciarReabertura.Name = "chkGerenciarReabertura"
        Me.chkGerenciarReabertura.Properties.Caption = "Gerenciar Reabertura"
        Me.chkGerenciarReabertura.Size = New System.Drawing.Size(150, 19)
        ToolTipTitleItem1.Text = "Gerente Virtual"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Avisa quando é realizado as reaberturas de mesas ou cartões"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.chkGerenciarReabertura.SuperTip = SuperToolTip1
        Me.chkGerenciarReabertura.TabIndex = 2
        '
        'chkGerenciarExclusao
        '
        Me.chkGerenciarExclusao.Location = New System.Drawing.Point(54, 161)
        Me.chkGerenciarExclusao.MaximumSize = New System.Drawing.Size(150, 0)
        Me.chkGerenciarExclusao.Name = "chkGerenciarExclusao"
        Me.chkGerenciarExclusao.Properties.Caption = "Gerenciar Exclusão"
        Me.chkGerenciarExclusao.Size = New System.Drawing.Size(150, 19)
        ToolTipTitleItem3.Text = "Gerente Virtual"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Aviso quando é realizado qualquer exclusão de produtos Mesa/Cartão e Delivery"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Gw"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.chkGerenciarExclusao.SuperTip = SuperToolTip2
        Me.chkGerenciarExclusao.TabIndex = 4
        '
        'chkGerenciraTransferencia
        '
        Me.chkGerenciraTransferencia.Location = New System.Drawing.Point(54, 184)
        Me.chkGerenciraTransferencia.MaximumSize = New System.Drawing.Size(150, 0)
        Me.chkGerenciraTransferencia.Name = "chkGerenciraTransferencia"
        Me.chkGerenciraTransferencia.Properties.Caption = "Gerenciar Transferencia"
        Me.chkGerenciraTransferencia.Size = New System.Drawing.Size(150, 19)
        ToolTipTitleItem5.Text = "Gerente Virtual"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Avisa quando é realizado transferencias de produtos Mesa/Cartão"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Gw"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.chkGerenciraTransferencia.SuperTip = SuperToolTip3
        Me.chkGerenciraTransferencia.TabIndex = 6
        '
        'chkGerenciarCancelametoCupom
        '
        Me.chkGerenciarCancelametoCupom.Location = New System.Drawing.Point(431, 184)
        Me.chkGerenciarCancelametoCupom.MaximumSize = New System.Drawing.Size(200, 0)
        Me.chkGerenciarCancelametoCupom.Name = "chkGerenciarCancelametoCupom"
        Me.chkGerenciarCancelametoCupom.Properties.Caption = "Gerenciar Cancelamento de Cupom"
        Me.chkGerenciarCancelametoCupom.Size = New System.Drawing.Size(200, 19)
        ToolTipTitleItem7.Text = "Gerente Virtual"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Avisa quando houver um cancelamento de cupom já recebido Mesa/Cartão/Balcão e Del" &
    "ivery."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Gw"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.chkGerenciarCancelametoCupom.SuperTip = SuperToolTip4
        Me.chkGerenciarCancelametoCupom.TabIndex = 8
        '
        'chkGerenciarOcorrencia
        '
        Me.chkGerenciarOcorrencia.Location = New System.Drawing.Point(431, 207)
        Me.chkGerenciarOcorrencia.MaximumSize = New System.Drawing.Size(150, 0)
        Me.chkGerenciarOcorrencia.Name = "chkGerenciarOcorrencia"
        Me.chkGerenciarOcorrencia.Properties.Caption = "Gerenciar Ocorrência"
        Me.chkGerenciarOcorrencia.Size = New System.Drawing.Size(150, 19)
        ToolTipTitleItem9.Text = "Gerente Virtual"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Gw"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.chkGerenciarOcorrencia.SuperTip = SuperToolTip5
        Me.chkGerenciarOcorrencia.TabIndex = 13
        '
        'chkGerenciarCancelamentoLancamento
        '
        Me.chkGerenciarCancelamentoLancamento.Location = New System.Drawing.Point(431, 230)
        Me.chkGerenciarCancelamentoLancamento.MaximumSize = New System.Drawing.Size(250, 0)
        Me.chkGerenciarCancelamentoLancamento.Name = "chkGerenciarCancelamentoLancamento"
        Me.chkGerenciarCancelamentoLancamento.Properties.Caption = "Gerenciar Cancelamento no Lançamento Balcão"
        Me.chkGerenciarCancelamentoLancamento.Size = New System.Drawing.Size(250, 19)
        ToolTipTitleItem11.Text = "Gerente Virtual"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Avisa quando no lançamento do Balcão houver um cancelamento do produto no lançame" &
    "nto."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Gw"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.chkGerenciarCancelamentoLancamento.SuperTip = SuperToolTip6
        Me.chkGerenciarCancelamentoLancamento.TabIndex = 15
        '
        'chkDesconto
        '
        Me.chkDesconto.Location = New System.Drawing.Point(54, 230)
        Me.chkDesconto.MaximumSize = New System.Drawing.Size(150, 0)
        Me.chkDesconto.Name = "chkDesconto"
        Me.chkDesconto.Properties.Caption = "Gerenciar Desconto"
        Me.chkDesconto.Size = New System.Drawing.Size(150, 19)
        ToolTipTitleItem13.Text = "Gerente Virtual"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Avisa quando é realizado algum desconto na vendas Balcão/Mesa/Cartão Delivery"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Gw"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.chkDesconto.SuperTip = SuperToolTip7
        Me.chkDesconto.TabIndex = 14
        '
        'chkGerenciarEsperaBalcao
        '
        Me.chkGerenciarEsperaBalcao.Location = New System.Drawing.Point(54, 207)
        Me.chkGerenciarEsperaBalcao.MaximumSize = New System.Drawing.Size(150, 0)
        Me.chkGerenciarEsperaBalcao.Name = "chkGerenciarEsperaBalcao"
        Me.chkGerenciarEsperaBalcao.Properties.Caption = "Gerenciar Espera Balcao"
        Me.chkGerenciarEsperaBalcao.Size = New System.Drawing.Size(150, 19)
        ToolTipTitleItem15.Text = "Gerente Virtual"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Avisa quando no módulo balcão o operador coloca a venda em espera."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Gw"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.chkGerenciarEsperaBalcao.SuperTip = SuperToolTip8
        Me.chkGerenciarEsperaBalcao.TabIndex = 10
        '
        'chkCancelamentoExpedicao
        '
        Me.chkCancelamentoExpedicao.Location = New System.Drawing.Point(431, 161)
        Me.chkCancelamentoExpedicao.MaximumSize = New System.Drawing.Size(200, 0)
        Me.chkCancelamentoExpedicao.Name = "chkCancelamentoExpedicao"
        Me.chkCancelamentoExpedicao.Properties.Caption = "Gerenciar Cancelamento Expedição"
        Me.chkCancelamentoExpedicao.Size = New System.Drawing.Size(200, 19)
        ToolTipTitleItem17.Text = "Gerente Virtual"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Avisa quando for cancelada uma expedição do Delivery"
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Gw"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.chkCancelamentoExpedicao.SuperTip = SuperToolTip9
        Me.chkCancelamentoExpedicao.TabIndex = 11
        '
        'chkGerenciarExpedicao
        '
        Me.chkGerenciarExpedicao.Location = New System.Drawing.Point(431, 276)
        Me.chkGerenciarExpedicao.MaximumSize = New System.Drawing.Size(150, 0)
        Me.chkGerenciarExpedicao.Name = "chkGerenciarExpedicao"
        Me.chkGerenciarExpedicao.Properties.Caption = "Gerenciar Expedição *"
        Me.chkGerenciarExpedicao.Size = New System.Drawing.Size(150, 19)
        Me.chkGerenciarExpedicao.TabIndex = 9
        '
        'chkGerenciarFinalizaDelivery
        '
        Me.chkGerenciarFinalizaDelivery.Location = New System.Drawing.Point(54, 253)
        Me.chkGerenciarFinalizaDelivery.MaximumSize = New System.Drawing.Size(200, 0)
        Me.chkGerenciarFinalizaDelivery.Name = "chkGerenciarFinalizaDelivery"
        Me.chkGerenciarFinalizaDelivery.Properties.Caption = "Gerenciar Finaliza Delivery *"
        Me.chkGerenciarFinalizaDelivery.Size = New System.Drawing.Size(200, 19)
        Me.chkGerenciarFinalizaDelivery.TabIndex = 7
        '
        'chkGerenciarDesagrupamento
        '
        Me.chkGerenciarDesagrupamento.Location = New System.Drawing.Point(431, 253)
        Me.chkGerenciarDesagrupamento.MaximumSize = New System.Drawing.Size(200, 0)
        Me.chkGerenciarDesagrupamento.Name = "chkGerenciarDesagrupamento"
        Me.chkGerenciarDesagrupamento.Properties.Caption = "Gerenciar Desagrupamento *"
        Me.chkGerenciarDesagrupamento.Size = New System.Drawing.Size(200, 19)
        Me.chkGerenciarDesagrupamento.TabIndex = 5
        '
        'chkGerenciarContaSemServico
        '
        Me.chkGerenciarContaSemServico.Location = New System.Drawing.Point(431, 138)
        Me.chkGerenciarContaSemServico.MaximumSize = New System.Drawing.Size(200, 0)
        Me.chkGerenciarContaSemServico.Name = "chkGerenciarContaSemServico"
        Me.chkGerenciarContaSemServico.Properties.Caption = "Gerenciar Fechamento Sem Serviço"
        Me.chkGerenciarContaSemServico.Size = New System.Drawing.Size(200, 19)
        ToolTipTitleItem19.Text = "Gerente Virtual"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Avisa quando ouver fechamento de conta sem cobrar o serviço Mesa/Cartão."
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "Gw"
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.chkGerenciarContaSemServico.SuperTip = SuperToolTip10
        Me.chkGerenciarContaSemServico.TabIndex = 3
        '
        'chkAgrupamento
        '
        Me.chkAgrupamento.Location = New System.Drawing.Point(54, 276)
        Me.chkAgrupamento.MaximumSize = New System.Drawing.Size(150, 0)
        Me.chkAgrupamento.Name = "chkAgrupamento"
        Me.chkAgrupamento.Properties.Caption = "Gerenciar Agrupamento*"
        Me.chkAgrupamento.Size = New System.Drawing.Size(150, 19)
        Me.chkAgrupamento.TabIndex = 12
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(832, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 6
        Me.btnSalvar.Text = "Salvar"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(296, 23)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Gerente Virtual"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(42, 22)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(40, 44)
        Me.SimpleButton1.TabIndex = 4
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.lciBtnGravar, Me.EmptySpaceItem3, Me.lciGrdTelefones, Me.lciTxtDdd, Me.lciTxtNome, Me.lciTxtTelefone, Me.EmptySpaceItem1, Me.lciGrpChecksGerenteVirtual, Me.lciChkAtivarGerenteVirtual, Me.lciBtnTesteSms})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.lcgBase.Size = New System.Drawing.Size(1024, 700)
        Me.lcgBase.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SimpleButton1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(44, 48)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(44, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(44, 48)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(300, 48)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(344, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(446, 48)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnSalvar
        Me.lciBtnGravar.Location = New System.Drawing.Point(790, 0)
        Me.lciBtnGravar.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciBtnGravar.MinSize = New System.Drawing.Size(154, 26)
        Me.lciBtnGravar.Name = "lciBtnGravar"
        Me.lciBtnGravar.Size = New System.Drawing.Size(154, 48)
        Me.lciBtnGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravar.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGrdTelefones
        '
        Me.lciGrdTelefones.Control = Me.grdControlTelefones
        Me.lciGrdTelefones.Location = New System.Drawing.Point(0, 343)
        Me.lciGrdTelefones.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdTelefones.Name = "lciGrdTelefones"
        Me.lciGrdTelefones.Size = New System.Drawing.Size(944, 297)
        Me.lciGrdTelefones.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdTelefones.Text = "Excluir Telefone (Tecla Delete)"
        Me.lciGrdTelefones.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdTelefones.TextSize = New System.Drawing.Size(146, 13)
        '
        'lciTxtDdd
        '
        Me.lciTxtDdd.Control = Me.txtDdd
        Me.lciTxtDdd.Location = New System.Drawing.Point(683, 289)
        Me.lciTxtDdd.MaxSize = New System.Drawing.Size(37, 0)
        Me.lciTxtDdd.MinSize = New System.Drawing.Size(37, 24)
        Me.lciTxtDdd.Name = "lciTxtDdd"
        Me.lciTxtDdd.Size = New System.Drawing.Size(37, 44)
        Me.lciTxtDdd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtDdd.Text = "Ddd"
        Me.lciTxtDdd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDdd.TextSize = New System.Drawing.Size(146, 13)
        '
        'lciTxtNome
        '
        Me.lciTxtNome.Control = Me.txtNome
        Me.lciTxtNome.Location = New System.Drawing.Point(0, 289)
        Me.lciTxtNome.MaxSize = New System.Drawing.Size(0, 44)
        Me.lciTxtNome.MinSize = New System.Drawing.Size(160, 44)
        Me.lciTxtNome.Name = "lciTxtNome"
        Me.lciTxtNome.Size = New System.Drawing.Size(683, 44)
        Me.lciTxtNome.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtNome.Text = "Nome"
        Me.lciTxtNome.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtNome.TextSize = New System.Drawing.Size(146, 13)
        '
        'lciTxtTelefone
        '
        Me.lciTxtTelefone.Control = Me.txtTelefone
        Me.lciTxtTelefone.Location = New System.Drawing.Point(720, 289)
        Me.lciTxtTelefone.MaxSize = New System.Drawing.Size(160, 0)
        Me.lciTxtTelefone.MinSize = New System.Drawing.Size(160, 24)
        Me.lciTxtTelefone.Name = "lciTxtTelefone"
        Me.lciTxtTelefone.Size = New System.Drawing.Size(160, 44)
        Me.lciTxtTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtTelefone.Text = "Telefone"
        Me.lciTxtTelefone.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtTelefone.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 333)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGrpChecksGerenteVirtual
        '
        Me.lciGrpChecksGerenteVirtual.Location = New System.Drawing.Point(0, 81)
        Me.lciGrpChecksGerenteVirtual.Name = "lciGrpChecksGerenteVirtual"
        Me.lciGrpChecksGerenteVirtual.SelectedTabPage = Me.lciCtrlGrp
        Me.lciGrpChecksGerenteVirtual.SelectedTabPageIndex = 0
        Me.lciGrpChecksGerenteVirtual.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.lciGrpChecksGerenteVirtual.Size = New System.Drawing.Size(944, 208)
        Me.lciGrpChecksGerenteVirtual.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCtrlGrp})
        '
        'lciCtrlGrp
        '
        Me.lciCtrlGrp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciChkSemServico, Me.lciChkCancelamentoExpedicao, Me.lciChkReabertura, Me.lciChkExclusao, Me.lciChkGerenciarCancelamentoLancamento, Me.lciChkDesconto, Me.lciChkMarcarTodosGerentes, Me.lciChkAgrupamento, Me.lciChkExpedicao, Me.lciChkFinalizaDelivery, Me.lciChkDesagrupamento, Me.lciChkOcorrencia, Me.lciChkEsperaBalcao, Me.lciChkCancelamentoCupom, Me.lciChkTransferencia})
        Me.lciCtrlGrp.Location = New System.Drawing.Point(0, 0)
        Me.lciCtrlGrp.Name = "lciCtrlGrp"
        Me.lciCtrlGrp.Size = New System.Drawing.Size(920, 184)
        '
        'lciChkSemServico
        '
        Me.lciChkSemServico.Control = Me.chkGerenciarContaSemServico
        Me.lciChkSemServico.Location = New System.Drawing.Point(377, 23)
        Me.lciChkSemServico.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkSemServico.MinSize = New System.Drawing.Size(195, 23)
        Me.lciChkSemServico.Name = "lciChkSemServico"
        Me.lciChkSemServico.Size = New System.Drawing.Size(543, 23)
        Me.lciChkSemServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkSemServico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkSemServico.TextVisible = False
        '
        'lciChkCancelamentoExpedicao
        '
        Me.lciChkCancelamentoExpedicao.Control = Me.chkCancelamentoExpedicao
        Me.lciChkCancelamentoExpedicao.Location = New System.Drawing.Point(377, 46)
        Me.lciChkCancelamentoExpedicao.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkCancelamentoExpedicao.MinSize = New System.Drawing.Size(195, 23)
        Me.lciChkCancelamentoExpedicao.Name = "lciChkCancelamentoExpedicao"
        Me.lciChkCancelamentoExpedicao.Size = New System.Drawing.Size(543, 23)
        Me.lciChkCancelamentoExpedicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkCancelamentoExpedicao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkCancelamentoExpedicao.TextVisible = False
        '
        'lciChkReabertura
        '
        Me.lciChkReabertura.Control = Me.chkGerenciarReabertura
        Me.lciChkReabertura.Location = New System.Drawing.Point(0, 23)
        Me.lciChkReabertura.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkReabertura.MinSize = New System.Drawing.Size(130, 23)
        Me.lciChkReabertura.Name = "lciChkReabertura"
        Me.lciChkReabertura.Size = New System.Drawing.Size(377, 23)
        Me.lciChkReabertura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkReabertura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkReabertura.TextVisible = False
        '
        'lciChkExclusao
        '
        Me.lciChkExclusao.Control = Me.chkGerenciarExclusao
        Me.lciChkExclusao.Location = New System.Drawing.Point(0, 46)
        Me.lciChkExclusao.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkExclusao.MinSize = New System.Drawing.Size(117, 23)
        Me.lciChkExclusao.Name = "lciChkExclusao"
        Me.lciChkExclusao.Size = New System.Drawing.Size(377, 23)
        Me.lciChkExclusao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkExclusao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkExclusao.TextVisible = False
        '
        'lciChkGerenciarCancelamentoLancamento
        '
        Me.lciChkGerenciarCancelamentoLancamento.Control = Me.chkGerenciarCancelamentoLancamento
        Me.lciChkGerenciarCancelamentoLancamento.Location = New System.Drawing.Point(377, 115)
        Me.lciChkGerenciarCancelamentoLancamento.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkGerenciarCancelamentoLancamento.MinSize = New System.Drawing.Size(219, 23)
        Me.lciChkGerenciarCancelamentoLancamento.Name = "lciChkGerenciarCancelamentoLancamento"
        Me.lciChkGerenciarCancelamentoLancamento.Size = New System.Drawing.Size(543, 23)
        Me.lciChkGerenciarCancelamentoLancamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkGerenciarCancelamentoLancamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkGerenciarCancelamentoLancamento.TextVisible = False
        '
        'lciChkDesconto
        '
        Me.lciChkDesconto.Control = Me.chkDesconto
        Me.lciChkDesconto.Location = New System.Drawing.Point(0, 115)
        Me.lciChkDesconto.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkDesconto.MinSize = New System.Drawing.Size(120, 23)
        Me.lciChkDesconto.Name = "lciChkDesconto"
        Me.lciChkDesconto.Size = New System.Drawing.Size(377, 23)
        Me.lciChkDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkDesconto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkDesconto.TextVisible = False
        '
        'lciChkMarcarTodosGerentes
        '
        Me.lciChkMarcarTodosGerentes.Control = Me.chkTodos
        Me.lciChkMarcarTodosGerentes.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciChkMarcarTodosGerentes.FillControlToClientArea = False
        Me.lciChkMarcarTodosGerentes.Location = New System.Drawing.Point(0, 0)
        Me.lciChkMarcarTodosGerentes.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkMarcarTodosGerentes.MinSize = New System.Drawing.Size(55, 23)
        Me.lciChkMarcarTodosGerentes.Name = "lciChkMarcarTodosGerentes"
        Me.lciChkMarcarTodosGerentes.Size = New System.Drawing.Size(920, 23)
        Me.lciChkMarcarTodosGerentes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkMarcarTodosGerentes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkMarcarTodosGerentes.TextVisible = False
        '
        'lciChkAgrupamento
        '
        Me.lciChkAgrupamento.Control = Me.chkAgrupamento
        Me.lciChkAgrupamento.Location = New System.Drawing.Point(0, 161)
        Me.lciChkAgrupamento.MinSize = New System.Drawing.Size(79, 23)
        Me.lciChkAgrupamento.Name = "lciChkAgrupamento"
        Me.lciChkAgrupamento.Size = New System.Drawing.Size(377, 23)
        Me.lciChkAgrupamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkAgrupamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkAgrupamento.TextVisible = False
        Me.lciChkAgrupamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciChkExpedicao
        '
        Me.lciChkExpedicao.Control = Me.chkGerenciarExpedicao
        Me.lciChkExpedicao.Location = New System.Drawing.Point(377, 161)
        Me.lciChkExpedicao.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciChkExpedicao.MinSize = New System.Drawing.Size(124, 23)
        Me.lciChkExpedicao.Name = "lciChkExpedicao"
        Me.lciChkExpedicao.Size = New System.Drawing.Size(543, 23)
        Me.lciChkExpedicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkExpedicao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkExpedicao.TextVisible = False
        Me.lciChkExpedicao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciChkFinalizaDelivery
        '
        Me.lciChkFinalizaDelivery.Control = Me.chkGerenciarFinalizaDelivery
        Me.lciChkFinalizaDelivery.Location = New System.Drawing.Point(0, 138)
        Me.lciChkFinalizaDelivery.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkFinalizaDelivery.MinSize = New System.Drawing.Size(152, 23)
        Me.lciChkFinalizaDelivery.Name = "lciChkFinalizaDelivery"
        Me.lciChkFinalizaDelivery.Size = New System.Drawing.Size(377, 23)
        Me.lciChkFinalizaDelivery.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkFinalizaDelivery.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkFinalizaDelivery.TextVisible = False
        Me.lciChkFinalizaDelivery.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciChkDesagrupamento
        '
        Me.lciChkDesagrupamento.Control = Me.chkGerenciarDesagrupamento
        Me.lciChkDesagrupamento.Location = New System.Drawing.Point(377, 138)
        Me.lciChkDesagrupamento.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkDesagrupamento.MinSize = New System.Drawing.Size(157, 23)
        Me.lciChkDesagrupamento.Name = "lciChkDesagrupamento"
        Me.lciChkDesagrupamento.Size = New System.Drawing.Size(543, 23)
        Me.lciChkDesagrupamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkDesagrupamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkDesagrupamento.TextVisible = False
        Me.lciChkDesagrupamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciChkOcorrencia
        '
        Me.lciChkOcorrencia.Control = Me.chkGerenciarOcorrencia
        Me.lciChkOcorrencia.Location = New System.Drawing.Point(377, 92)
        Me.lciChkOcorrencia.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkOcorrencia.MinSize = New System.Drawing.Size(127, 23)
        Me.lciChkOcorrencia.Name = "lciChkOcorrencia"
        Me.lciChkOcorrencia.Size = New System.Drawing.Size(543, 23)
        Me.lciChkOcorrencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkOcorrencia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkOcorrencia.TextVisible = False
        '
        'lciChkEsperaBalcao
        '
        Me.lciChkEsperaBalcao.Control = Me.chkGerenciarEsperaBalcao
        Me.lciChkEsperaBalcao.Location = New System.Drawing.Point(0, 92)
        Me.lciChkEsperaBalcao.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkEsperaBalcao.MinSize = New System.Drawing.Size(142, 23)
        Me.lciChkEsperaBalcao.Name = "lciChkEsperaBalcao"
        Me.lciChkEsperaBalcao.Size = New System.Drawing.Size(377, 23)
        Me.lciChkEsperaBalcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkEsperaBalcao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkEsperaBalcao.TextVisible = False
        '
        'lciChkCancelamentoCupom
        '
        Me.lciChkCancelamentoCupom.Control = Me.chkGerenciarCancelametoCupom
        Me.lciChkCancelamentoCupom.Location = New System.Drawing.Point(377, 69)
        Me.lciChkCancelamentoCupom.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkCancelamentoCupom.MinSize = New System.Drawing.Size(194, 23)
        Me.lciChkCancelamentoCupom.Name = "lciChkCancelamentoCupom"
        Me.lciChkCancelamentoCupom.Size = New System.Drawing.Size(543, 23)
        Me.lciChkCancelamentoCupom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkCancelamentoCupom.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkCancelamentoCupom.TextVisible = False
        '
        'lciChkTransferencia
        '
        Me.lciChkTransferencia.Control = Me.chkGerenciraTransferencia
        Me.lciChkTransferencia.Location = New System.Drawing.Point(0, 69)
        Me.lciChkTransferencia.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciChkTransferencia.MinSize = New System.Drawing.Size(141, 23)
        Me.lciChkTransferencia.Name = "lciChkTransferencia"
        Me.lciChkTransferencia.Size = New System.Drawing.Size(377, 23)
        Me.lciChkTransferencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkTransferencia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkTransferencia.TextVisible = False
        '
        'lciChkAtivarGerenteVirtual
        '
        Me.lciChkAtivarGerenteVirtual.Control = Me.chkAtivarGerenteVirtual
        Me.lciChkAtivarGerenteVirtual.Location = New System.Drawing.Point(0, 58)
        Me.lciChkAtivarGerenteVirtual.MaxSize = New System.Drawing.Size(126, 23)
        Me.lciChkAtivarGerenteVirtual.MinSize = New System.Drawing.Size(126, 23)
        Me.lciChkAtivarGerenteVirtual.Name = "lciChkAtivarGerenteVirtual"
        Me.lciChkAtivarGerenteVirtual.Size = New System.Drawing.Size(944, 23)
        Me.lciChkAtivarGerenteVirtual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkAtivarGerenteVirtual.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkAtivarGerenteVirtual.TextVisible = False
        '
        'lciBtnTesteSms
        '
        Me.lciBtnTesteSms.Control = Me.btnTesteSms
        Me.lciBtnTesteSms.Location = New System.Drawing.Point(880, 289)
        Me.lciBtnTesteSms.MaxSize = New System.Drawing.Size(64, 44)
        Me.lciBtnTesteSms.MinSize = New System.Drawing.Size(64, 44)
        Me.lciBtnTesteSms.Name = "lciBtnTesteSms"
        Me.lciBtnTesteSms.Size = New System.Drawing.Size(64, 44)
        Me.lciBtnTesteSms.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnTesteSms.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnTesteSms.TextVisible = False
        '
        'frm_gerente_virtual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_gerente_virtual"
        Me.ShowInTaskbar = False
        Me.Text = "frm_gerente_virtual"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.chkTodos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTelefones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTelefones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarGerenteVirtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarReabertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarExclusao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciraTransferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarCancelametoCupom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarOcorrencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarCancelamentoLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarEsperaBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCancelamentoExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarFinalizaDelivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarDesagrupamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerenciarContaSemServico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgrupamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdTelefones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtDdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrpChecksGerenteVirtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCtrlGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkSemServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkCancelamentoExpedicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkReabertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkExclusao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkGerenciarCancelamentoLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkMarcarTodosGerentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkAgrupamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkExpedicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkFinalizaDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkDesagrupamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkOcorrencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkEsperaBalcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkCancelamentoCupom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkAtivarGerenteVirtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnTesteSms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkGerenciarContaSemServico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgrupamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChkAgrupamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkAtivarGerenteVirtual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarReabertura As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarExclusao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciraTransferencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarCancelametoCupom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarOcorrencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarCancelamentoLancamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDesconto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarEsperaBalcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCancelamentoExpedicao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarExpedicao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarFinalizaDelivery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerenciarDesagrupamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChkGerenciarCancelamentoLancamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkOcorrencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkCancelamentoCupom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkTransferencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkExclusao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkReabertura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkDesagrupamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkFinalizaDelivery As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkExpedicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkCancelamentoExpedicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkEsperaBalcao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkDesconto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlTelefones As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTelefones As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciGrdTelefones As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTelefone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDdd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTxtDdd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtNome As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtTelefone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciGrpChecksGerenteVirtual As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents lciCtrlGrp As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciChkSemServico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciChkAtivarGerenteVirtual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkTodos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChkMarcarTodosGerentes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTesteSms As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnTesteSms As DevExpress.XtraLayout.LayoutControlItem
End Class
