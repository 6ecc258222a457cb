<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_financeiro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro))
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.chkRelatorioSimulado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoPermitirDataEmissaoSupeior = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExcluirPagamentoConciliacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPermitirPlanoPai = New DevExpress.XtraEditors.CheckEdit()
        Me.cboModeloTrava = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCaixaMaior = New DevExpress.XtraEditors.TextEdit()
        Me.txtCaixaMenor = New DevExpress.XtraEditors.TextEdit()
        Me.txtVencimentoMaior = New DevExpress.XtraEditors.TextEdit()
        Me.txtVencimentoMenor = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompetenciaMaior = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompetenciaMenor = New DevExpress.XtraEditors.TextEdit()
        Me.chkFinanceiroPermitirComissao = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lciGrupo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgFinanceiro = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFinanceiroModeloTrava = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFinanceiroCompetenciaMenor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCompetenciaMaior = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFnanceiroVencimentoMenor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVencimentoMaior = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCaixaMenor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCaixaMaior = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciPermitirPlanoPai = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaoPermitirDataEmissaoSuperior = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkPermitirAlteraContaVinculada = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lciTitulo.SuspendLayout()
        CType(Me.chkRelatorioSimulado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoPermitirDataEmissaoSupeior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExcluirPagamentoConciliacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPermitirPlanoPai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModeloTrava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaixaMaior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaixaMenor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVencimentoMaior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVencimentoMenor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompetenciaMaior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompetenciaMenor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFinanceiroPermitirComissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFinanceiro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinanceiroModeloTrava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFinanceiroCompetenciaMenor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCompetenciaMaior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFnanceiroVencimentoMenor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVencimentoMaior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCaixaMenor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCaixaMaior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPermitirPlanoPai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaoPermitirDataEmissaoSuperior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPermitirAlteraContaVinculada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lciTitulo
        '
        Me.lciTitulo.AllowCustomization = False
        Me.lciTitulo.Controls.Add(Me.chkPermitirAlteraContaVinculada)
        Me.lciTitulo.Controls.Add(Me.chkRelatorioSimulado)
        Me.lciTitulo.Controls.Add(Me.chkNaoPermitirDataEmissaoSupeior)
        Me.lciTitulo.Controls.Add(Me.chkExcluirPagamentoConciliacao)
        Me.lciTitulo.Controls.Add(Me.chkPermitirPlanoPai)
        Me.lciTitulo.Controls.Add(Me.cboModeloTrava)
        Me.lciTitulo.Controls.Add(Me.txtCaixaMaior)
        Me.lciTitulo.Controls.Add(Me.txtCaixaMenor)
        Me.lciTitulo.Controls.Add(Me.txtVencimentoMaior)
        Me.lciTitulo.Controls.Add(Me.txtVencimentoMenor)
        Me.lciTitulo.Controls.Add(Me.txtCompetenciaMaior)
        Me.lciTitulo.Controls.Add(Me.txtCompetenciaMenor)
        Me.lciTitulo.Controls.Add(Me.chkFinanceiroPermitirComissao)
        Me.lciTitulo.Controls.Add(Me.btnSalvar)
        Me.lciTitulo.Controls.Add(Me.LabelControl3)
        Me.lciTitulo.Controls.Add(Me.LabelControl2)
        Me.lciTitulo.Controls.Add(Me.LabelControl1)
        Me.lciTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 476, 650, 400))
        Me.lciTitulo.Root = Me.lciGrupo
        Me.lciTitulo.Size = New System.Drawing.Size(1024, 768)
        Me.lciTitulo.TabIndex = 0
        Me.lciTitulo.Text = "LayoutControl1"
        '
        'chkRelatorioSimulado
        '
        Me.chkRelatorioSimulado.Location = New System.Drawing.Point(42, 250)
        Me.chkRelatorioSimulado.Name = "chkRelatorioSimulado"
        Me.chkRelatorioSimulado.Properties.Caption = "Relatório simulado"
        Me.chkRelatorioSimulado.Size = New System.Drawing.Size(940, 19)
        Me.chkRelatorioSimulado.StyleController = Me.lciTitulo
        Me.chkRelatorioSimulado.TabIndex = 19
        '
        'chkNaoPermitirDataEmissaoSupeior
        '
        Me.chkNaoPermitirDataEmissaoSupeior.Location = New System.Drawing.Point(42, 227)
        Me.chkNaoPermitirDataEmissaoSupeior.Name = "chkNaoPermitirDataEmissaoSupeior"
        Me.chkNaoPermitirDataEmissaoSupeior.Properties.Caption = "Não permitir lançamento de conta com a data de emissão superior a data atual"
        Me.chkNaoPermitirDataEmissaoSupeior.Size = New System.Drawing.Size(940, 19)
        Me.chkNaoPermitirDataEmissaoSupeior.StyleController = Me.lciTitulo
        Me.chkNaoPermitirDataEmissaoSupeior.TabIndex = 18
        '
        'chkExcluirPagamentoConciliacao
        '
        Me.chkExcluirPagamentoConciliacao.Location = New System.Drawing.Point(42, 74)
        Me.chkExcluirPagamentoConciliacao.Name = "chkExcluirPagamentoConciliacao"
        Me.chkExcluirPagamentoConciliacao.Properties.Caption = "Permitir Excluir Pagamento na Conciliação de Caixa"
        Me.chkExcluirPagamentoConciliacao.Size = New System.Drawing.Size(940, 19)
        Me.chkExcluirPagamentoConciliacao.StyleController = Me.lciTitulo
        Me.chkExcluirPagamentoConciliacao.TabIndex = 17
        '
        'chkPermitirPlanoPai
        '
        Me.chkPermitirPlanoPai.Location = New System.Drawing.Point(42, 120)
        Me.chkPermitirPlanoPai.Name = "chkPermitirPlanoPai"
        Me.chkPermitirPlanoPai.Properties.Caption = "Permitir apenas o plano de conta pai na gravação das contas"
        Me.chkPermitirPlanoPai.Size = New System.Drawing.Size(940, 19)
        Me.chkPermitirPlanoPai.StyleController = Me.lciTitulo
        Me.chkPermitirPlanoPai.TabIndex = 16
        '
        'cboModeloTrava
        '
        Me.cboModeloTrava.EnterMoveNextControl = True
        Me.cboModeloTrava.Location = New System.Drawing.Point(54, 191)
        Me.cboModeloTrava.Name = "cboModeloTrava"
        Me.cboModeloTrava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboModeloTrava.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboModeloTrava.Size = New System.Drawing.Size(155, 20)
        Me.cboModeloTrava.StyleController = Me.lciTitulo
        Me.cboModeloTrava.TabIndex = 15
        '
        'txtCaixaMaior
        '
        Me.txtCaixaMaior.EnterMoveNextControl = True
        Me.txtCaixaMaior.Location = New System.Drawing.Point(763, 191)
        Me.txtCaixaMaior.Name = "txtCaixaMaior"
        Me.txtCaixaMaior.Size = New System.Drawing.Size(90, 20)
        Me.txtCaixaMaior.StyleController = Me.lciTitulo
        Me.txtCaixaMaior.TabIndex = 14
        '
        'txtCaixaMenor
        '
        Me.txtCaixaMenor.EnterMoveNextControl = True
        Me.txtCaixaMenor.Location = New System.Drawing.Point(669, 191)
        Me.txtCaixaMenor.Name = "txtCaixaMenor"
        Me.txtCaixaMenor.Size = New System.Drawing.Size(90, 20)
        Me.txtCaixaMenor.StyleController = Me.lciTitulo
        Me.txtCaixaMenor.TabIndex = 13
        '
        'txtVencimentoMaior
        '
        Me.txtVencimentoMaior.EnterMoveNextControl = True
        Me.txtVencimentoMaior.Location = New System.Drawing.Point(555, 191)
        Me.txtVencimentoMaior.Name = "txtVencimentoMaior"
        Me.txtVencimentoMaior.Size = New System.Drawing.Size(110, 20)
        Me.txtVencimentoMaior.StyleController = Me.lciTitulo
        Me.txtVencimentoMaior.TabIndex = 12
        '
        'txtVencimentoMenor
        '
        Me.txtVencimentoMenor.EnterMoveNextControl = True
        Me.txtVencimentoMenor.Location = New System.Drawing.Point(441, 191)
        Me.txtVencimentoMenor.Name = "txtVencimentoMenor"
        Me.txtVencimentoMenor.Size = New System.Drawing.Size(110, 20)
        Me.txtVencimentoMenor.StyleController = Me.lciTitulo
        Me.txtVencimentoMenor.TabIndex = 11
        '
        'txtCompetenciaMaior
        '
        Me.txtCompetenciaMaior.EnterMoveNextControl = True
        Me.txtCompetenciaMaior.Location = New System.Drawing.Point(327, 191)
        Me.txtCompetenciaMaior.Name = "txtCompetenciaMaior"
        Me.txtCompetenciaMaior.Size = New System.Drawing.Size(110, 20)
        Me.txtCompetenciaMaior.StyleController = Me.lciTitulo
        Me.txtCompetenciaMaior.TabIndex = 10
        '
        'txtCompetenciaMenor
        '
        Me.txtCompetenciaMenor.EnterMoveNextControl = True
        Me.txtCompetenciaMenor.Location = New System.Drawing.Point(213, 191)
        Me.txtCompetenciaMenor.Name = "txtCompetenciaMenor"
        Me.txtCompetenciaMenor.Size = New System.Drawing.Size(110, 20)
        Me.txtCompetenciaMenor.StyleController = Me.lciTitulo
        Me.txtCompetenciaMenor.TabIndex = 9
        '
        'chkFinanceiroPermitirComissao
        '
        Me.chkFinanceiroPermitirComissao.Location = New System.Drawing.Point(42, 97)
        Me.chkFinanceiroPermitirComissao.Name = "chkFinanceiroPermitirComissao"
        Me.chkFinanceiroPermitirComissao.Properties.Caption = "Permitir lançamento de comissão manual"
        Me.chkFinanceiroPermitirComissao.Size = New System.Drawing.Size(940, 19)
        Me.chkFinanceiroPermitirComissao.StyleController = Me.lciTitulo
        Me.chkFinanceiroPermitirComissao.TabIndex = 8
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(832, 22)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.StyleController = Me.lciTitulo
        Me.btnSalvar.TabIndex = 7
        Me.btnSalvar.Text = "Salvar"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(220, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(608, 40)
        Me.LabelControl3.StyleController = Me.lciTitulo
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Configuração"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(96, 22)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(120, 40)
        Me.LabelControl2.StyleController = Me.lciTitulo
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Financeiro"
        '
        'LabelControl1
        '
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.Location = New System.Drawing.Point(42, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 40)
        Me.LabelControl1.StyleController = Me.lciTitulo
        Me.LabelControl1.TabIndex = 4
        '
        'lciGrupo
        '
        Me.lciGrupo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lciGrupo.GroupBordersVisible = False
        Me.lciGrupo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.lcgFinanceiro, Me.EmptySpaceItem4, Me.lciPermitirPlanoPai, Me.LayoutControlItem6, Me.lciNaoPermitirDataEmissaoSuperior, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.lciGrupo.Name = "Root"
        Me.lciGrupo.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.lciGrupo.Size = New System.Drawing.Size(1024, 768)
        Me.lciGrupo.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LabelControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(54, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(124, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(124, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(124, 44)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(44, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 44)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl3
        Me.LayoutControlItem3.Location = New System.Drawing.Point(178, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(612, 44)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 8)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 8)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(944, 8)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnSalvar
        Me.LayoutControlItem4.Location = New System.Drawing.Point(790, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(154, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkFinanceiroPermitirComissao
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(79, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'lcgFinanceiro
        '
        Me.lcgFinanceiro.CustomizationFormText = "Controle de Lançamento, trava de lançamento de contas a pagar e a receber e entr" & _
    "ada de nota fiscal"
        Me.lcgFinanceiro.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFinanceiroModeloTrava, Me.lciFinanceiroCompetenciaMenor, Me.lciCompetenciaMaior, Me.lciFnanceiroVencimentoMenor, Me.lciVencimentoMaior, Me.lciCaixaMenor, Me.lciCaixaMaior})
        Me.lcgFinanceiro.Location = New System.Drawing.Point(0, 122)
        Me.lcgFinanceiro.Name = "lcgFinanceiro"
        Me.lcgFinanceiro.Size = New System.Drawing.Size(944, 83)
        Me.lcgFinanceiro.Text = "Controle de Lançamento, trava de lançamento de contas a pagar e a receber e entr" & _
    "ada de nota fiscal"
        Me.lcgFinanceiro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciFinanceiroModeloTrava
        '
        Me.lciFinanceiroModeloTrava.Control = Me.cboModeloTrava
        Me.lciFinanceiroModeloTrava.Location = New System.Drawing.Point(0, 0)
        Me.lciFinanceiroModeloTrava.MaxSize = New System.Drawing.Size(159, 40)
        Me.lciFinanceiroModeloTrava.MinSize = New System.Drawing.Size(159, 40)
        Me.lciFinanceiroModeloTrava.Name = "lciFinanceiroModeloTrava"
        Me.lciFinanceiroModeloTrava.Size = New System.Drawing.Size(159, 40)
        Me.lciFinanceiroModeloTrava.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFinanceiroModeloTrava.Text = "Modelo de Trava"
        Me.lciFinanceiroModeloTrava.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinanceiroModeloTrava.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFinanceiroCompetenciaMenor
        '
        Me.lciFinanceiroCompetenciaMenor.Control = Me.txtCompetenciaMenor
        Me.lciFinanceiroCompetenciaMenor.Location = New System.Drawing.Point(159, 0)
        Me.lciFinanceiroCompetenciaMenor.MaxSize = New System.Drawing.Size(114, 24)
        Me.lciFinanceiroCompetenciaMenor.MinSize = New System.Drawing.Size(1, 24)
        Me.lciFinanceiroCompetenciaMenor.Name = "lciFinanceiroCompetenciaMenor"
        Me.lciFinanceiroCompetenciaMenor.Size = New System.Drawing.Size(114, 40)
        Me.lciFinanceiroCompetenciaMenor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFinanceiroCompetenciaMenor.Text = "Competência < Menor"
        Me.lciFinanceiroCompetenciaMenor.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFinanceiroCompetenciaMenor.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciCompetenciaMaior
        '
        Me.lciCompetenciaMaior.Control = Me.txtCompetenciaMaior
        Me.lciCompetenciaMaior.Location = New System.Drawing.Point(273, 0)
        Me.lciCompetenciaMaior.MaxSize = New System.Drawing.Size(114, 24)
        Me.lciCompetenciaMaior.MinSize = New System.Drawing.Size(114, 24)
        Me.lciCompetenciaMaior.Name = "lciCompetenciaMaior"
        Me.lciCompetenciaMaior.Size = New System.Drawing.Size(114, 40)
        Me.lciCompetenciaMaior.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCompetenciaMaior.Text = "Competência > Maior"
        Me.lciCompetenciaMaior.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCompetenciaMaior.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciFnanceiroVencimentoMenor
        '
        Me.lciFnanceiroVencimentoMenor.Control = Me.txtVencimentoMenor
        Me.lciFnanceiroVencimentoMenor.Location = New System.Drawing.Point(387, 0)
        Me.lciFnanceiroVencimentoMenor.MaxSize = New System.Drawing.Size(114, 24)
        Me.lciFnanceiroVencimentoMenor.MinSize = New System.Drawing.Size(114, 24)
        Me.lciFnanceiroVencimentoMenor.Name = "lciFnanceiroVencimentoMenor"
        Me.lciFnanceiroVencimentoMenor.Size = New System.Drawing.Size(114, 40)
        Me.lciFnanceiroVencimentoMenor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFnanceiroVencimentoMenor.Text = "Vencimento < Menor"
        Me.lciFnanceiroVencimentoMenor.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFnanceiroVencimentoMenor.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciVencimentoMaior
        '
        Me.lciVencimentoMaior.Control = Me.txtVencimentoMaior
        Me.lciVencimentoMaior.Location = New System.Drawing.Point(501, 0)
        Me.lciVencimentoMaior.MaxSize = New System.Drawing.Size(114, 0)
        Me.lciVencimentoMaior.MinSize = New System.Drawing.Size(114, 24)
        Me.lciVencimentoMaior.Name = "lciVencimentoMaior"
        Me.lciVencimentoMaior.Size = New System.Drawing.Size(114, 40)
        Me.lciVencimentoMaior.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVencimentoMaior.Text = "Vencimento > Maior"
        Me.lciVencimentoMaior.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciVencimentoMaior.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciCaixaMenor
        '
        Me.lciCaixaMenor.Control = Me.txtCaixaMenor
        Me.lciCaixaMenor.Location = New System.Drawing.Point(615, 0)
        Me.lciCaixaMenor.MaxSize = New System.Drawing.Size(94, 0)
        Me.lciCaixaMenor.MinSize = New System.Drawing.Size(94, 24)
        Me.lciCaixaMenor.Name = "lciCaixaMenor"
        Me.lciCaixaMenor.Size = New System.Drawing.Size(94, 40)
        Me.lciCaixaMenor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCaixaMenor.Text = "Caixa < Menor"
        Me.lciCaixaMenor.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCaixaMenor.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciCaixaMaior
        '
        Me.lciCaixaMaior.Control = Me.txtCaixaMaior
        Me.lciCaixaMaior.Location = New System.Drawing.Point(709, 0)
        Me.lciCaixaMaior.MaxSize = New System.Drawing.Size(94, 0)
        Me.lciCaixaMaior.MinSize = New System.Drawing.Size(94, 24)
        Me.lciCaixaMaior.Name = "lciCaixaMaior"
        Me.lciCaixaMaior.Size = New System.Drawing.Size(211, 40)
        Me.lciCaixaMaior.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCaixaMaior.Text = "Caixa > Maior"
        Me.lciCaixaMaior.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCaixaMaior.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 274)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(944, 434)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciPermitirPlanoPai
        '
        Me.lciPermitirPlanoPai.Control = Me.chkPermitirPlanoPai
        Me.lciPermitirPlanoPai.Location = New System.Drawing.Point(0, 98)
        Me.lciPermitirPlanoPai.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciPermitirPlanoPai.MinSize = New System.Drawing.Size(79, 24)
        Me.lciPermitirPlanoPai.Name = "lciPermitirPlanoPai"
        Me.lciPermitirPlanoPai.Size = New System.Drawing.Size(944, 24)
        Me.lciPermitirPlanoPai.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPermitirPlanoPai.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPermitirPlanoPai.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkExcluirPagamentoConciliacao
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(79, 23)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'lciNaoPermitirDataEmissaoSuperior
        '
        Me.lciNaoPermitirDataEmissaoSuperior.Control = Me.chkNaoPermitirDataEmissaoSupeior
        Me.lciNaoPermitirDataEmissaoSuperior.Location = New System.Drawing.Point(0, 205)
        Me.lciNaoPermitirDataEmissaoSuperior.Name = "lciNaoPermitirDataEmissaoSuperior"
        Me.lciNaoPermitirDataEmissaoSuperior.Size = New System.Drawing.Size(944, 23)
        Me.lciNaoPermitirDataEmissaoSuperior.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNaoPermitirDataEmissaoSuperior.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkRelatorioSimulado
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'chkPermitirAlteraContaVinculada
        '
        Me.chkPermitirAlteraContaVinculada.Location = New System.Drawing.Point(42, 273)
        Me.chkPermitirAlteraContaVinculada.Name = "chkPermitirAlteraContaVinculada"
        Me.chkPermitirAlteraContaVinculada.Properties.Caption = "Permitir Alteração de Contas Vinculadas "
        Me.chkPermitirAlteraContaVinculada.Size = New System.Drawing.Size(940, 19)
        Me.chkPermitirAlteraContaVinculada.StyleController = Me.lciTitulo
        Me.chkPermitirAlteraContaVinculada.TabIndex = 20
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkPermitirAlteraContaVinculada
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 251)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(944, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'frm_financeiro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lciTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_financeiro"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frm_financeiro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lciTitulo.ResumeLayout(False)
        CType(Me.chkRelatorioSimulado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoPermitirDataEmissaoSupeior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExcluirPagamentoConciliacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPermitirPlanoPai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModeloTrava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaixaMaior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaixaMenor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVencimentoMaior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVencimentoMenor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompetenciaMaior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompetenciaMenor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFinanceiroPermitirComissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFinanceiro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinanceiroModeloTrava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFinanceiroCompetenciaMenor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCompetenciaMaior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFnanceiroVencimentoMenor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVencimentoMaior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCaixaMenor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCaixaMaior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPermitirPlanoPai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaoPermitirDataEmissaoSuperior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPermitirAlteraContaVinculada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lciGrupo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkFinanceiroPermitirComissao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCaixaMaior As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCaixaMenor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVencimentoMaior As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVencimentoMenor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCompetenciaMaior As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCompetenciaMenor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCaixaMaior As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFinanceiro As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciVencimentoMaior As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFnanceiroVencimentoMenor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCompetenciaMaior As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFinanceiroCompetenciaMenor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCaixaMenor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboModeloTrava As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciFinanceiroModeloTrava As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkPermitirPlanoPai As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciPermitirPlanoPai As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkExcluirPagamentoConciliacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNaoPermitirDataEmissaoSupeior As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciNaoPermitirDataEmissaoSuperior As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkRelatorioSimulado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPermitirAlteraContaVinculada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
End Class
