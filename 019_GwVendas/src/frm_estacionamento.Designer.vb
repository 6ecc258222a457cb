<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_estacionamento
    Inherits DevExpress.XtraEditors.XtraForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnReceber = New DevExpress.XtraEditors.SimpleButton()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btExcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.lciBtnConsultar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnConsultarTicket = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lciCabecalho = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcifechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroPedido = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlTickets = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTickets = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTicketPlaca = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeCliente = New DevExpress.XtraEditors.TextEdit()
        Me.txtCpfCnpj = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblTicketPlaca = New DevExpress.XtraEditors.LabelControl()
        Me.lblPermanencia = New DevExpress.XtraEditors.LabelControl()
        Me.lblMesaCartao = New DevExpress.XtraEditors.LabelControl()
        Me.cboConvenios = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkChamaVeiculo = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTicketPlaca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNomeCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCpfCnpj = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lctTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTickiPlaca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPermanencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMesaCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConvenios = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInfoDados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSolicitarVeiculo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Dim LayoutControlGroup2 As New DevExpress.XtraLayout.LayoutControlGroup()
        Dim LayoutControl4 As New DevExpress.XtraLayout.LayoutControl()
        Dim LayoutControlGroup4 As New DevExpress.XtraLayout.LayoutControlGroup()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConsultar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl4.SuspendLayout()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcifechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlTickets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTickets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTicketPlaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCpfCnpj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboConvenios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChamaVeiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTicketPlaca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNomeCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCpfCnpj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lctTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTickiPlaca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPermanencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConvenios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInfoDados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSolicitarVeiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlGroup2
        '
        LayoutControlGroup2.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        LayoutControlGroup2.AppearanceGroup.Options.UseBackColor = True
        LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        LayoutControlGroup2.GroupBordersVisible = False
        LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem2, Me.lciBtnConsultar, Me.LayoutControlItem5})
        LayoutControlGroup2.Name = "Root"
        LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        LayoutControlGroup2.Size = New System.Drawing.Size(1024, 87)
        LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnReceber
        Me.LayoutControlItem4.Location = New System.Drawing.Point(545, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(81, 87)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'btnReceber
        '
        Me.btnReceber.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReceber.Appearance.Options.UseForeColor = True
        Me.btnReceber.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReceber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReceber.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.RecebimentoPadrao
        Me.btnReceber.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReceber.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReceber.Location = New System.Drawing.Point(545, 0)
        Me.btnReceber.Name = "btnReceber"
        Me.btnReceber.Size = New System.Drawing.Size(81, 87)
        Me.btnReceber.TabIndex = 5
        Me.btnReceber.Text = "Receber" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(383, 87)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(707, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(317, 87)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btExcluir
        Me.LayoutControlItem2.Location = New System.Drawing.Point(626, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(81, 87)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'btExcluir
        '
        Me.btExcluir.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btExcluir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btExcluir.Appearance.Options.UseFont = True
        Me.btExcluir.Appearance.Options.UseForeColor = True
        Me.btExcluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btExcluir.Enabled = False
        Me.btExcluir.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.calc_close
        Me.btExcluir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btExcluir.Location = New System.Drawing.Point(628, 2)
        Me.btExcluir.Name = "btExcluir"
        Me.btExcluir.Size = New System.Drawing.Size(77, 83)
        Me.btExcluir.TabIndex = 6
        Me.btExcluir.Text = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Delete)"
        '
        'lciBtnConsultar
        '
        Me.lciBtnConsultar.Control = Me.btnConsultarTicket
        Me.lciBtnConsultar.Location = New System.Drawing.Point(464, 0)
        Me.lciBtnConsultar.MinSize = New System.Drawing.Size(81, 26)
        Me.lciBtnConsultar.Name = "lciBtnConsultar"
        Me.lciBtnConsultar.Size = New System.Drawing.Size(81, 87)
        Me.lciBtnConsultar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConsultar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConsultar.TextVisible = False
        '
        'btnConsultarTicket
        '
        Me.btnConsultarTicket.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConsultarTicket.Appearance.Options.UseForeColor = True
        Me.btnConsultarTicket.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConsultarTicket.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsultarTicket.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ConsutarProdutosPadrao32x32
        Me.btnConsultarTicket.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConsultarTicket.Location = New System.Drawing.Point(466, 2)
        Me.btnConsultarTicket.Name = "btnConsultarTicket"
        Me.btnConsultarTicket.Size = New System.Drawing.Size(77, 83)
        Me.btnConsultarTicket.TabIndex = 7
        Me.btnConsultarTicket.Text = "Consultar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ticket Placa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnNovo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(383, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(81, 87)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'btnNovo
        '
        Me.btnNovo.AllowFocus = False
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNovo.Location = New System.Drawing.Point(385, 2)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(77, 83)
        Me.btnNovo.TabIndex = 8
        Me.btnNovo.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'LayoutControl4
        '
        LayoutControl4.Controls.Add(Me.LabelControl2)
        LayoutControl4.Controls.Add(Me.btnFechar)
        LayoutControl4.CustomizationMode = DevExpress.XtraLayout.CustomizationModes.Quick
        LayoutControl4.Dock = System.Windows.Forms.DockStyle.Top
        LayoutControl4.Location = New System.Drawing.Point(0, 0)
        LayoutControl4.LookAndFeel.UseDefaultLookAndFeel = False
        LayoutControl4.Name = "LayoutControl4"
        LayoutControl4.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1255, 193, 650, 400)
        LayoutControl4.OptionsView.ShareLookAndFeelWithChildren = False
        LayoutControl4.OptionsView.UseDefaultDragAndDropRendering = False
        LayoutControl4.Root = LayoutControlGroup4
        LayoutControl4.Size = New System.Drawing.Size(1024, 81)
        LayoutControl4.TabIndex = 7
        LayoutControl4.Text = "LayoutControl4"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LabelControl2.Size = New System.Drawing.Size(327, 77)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Estacionamento"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.Font = New System.Drawing.Font("Roboto", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnFechar.Appearance.Options.UseFont = True
        Me.btnFechar.Appearance.Options.UseForeColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnFechar.Location = New System.Drawing.Point(945, 2)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(77, 77)
        Me.btnFechar.TabIndex = 5
        '
        'LayoutControlGroup4
        '
        LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup4.GroupBordersVisible = False
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCabecalho, Me.lcifechar, Me.EmptySpaceItem6})
        LayoutControlGroup4.Name = "Root"
        LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        LayoutControlGroup4.Size = New System.Drawing.Size(1024, 81)
        LayoutControlGroup4.TextVisible = False
        '
        'lciCabecalho
        '
        Me.lciCabecalho.Control = Me.LabelControl2
        Me.lciCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lciCabecalho.MinSize = New System.Drawing.Size(70, 17)
        Me.lciCabecalho.Name = "lciCabecalho"
        Me.lciCabecalho.Size = New System.Drawing.Size(331, 81)
        Me.lciCabecalho.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCabecalho.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCabecalho.TextVisible = False
        '
        'lcifechar
        '
        Me.lcifechar.Control = Me.btnFechar
        Me.lcifechar.Location = New System.Drawing.Point(943, 0)
        Me.lcifechar.MinSize = New System.Drawing.Size(81, 26)
        Me.lcifechar.Name = "lcifechar"
        Me.lcifechar.Size = New System.Drawing.Size(81, 81)
        Me.lcifechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcifechar.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lcifechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lcifechar.TextToControlDistance = 0
        Me.lcifechar.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(331, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(612, 81)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl2.Controls.Add(Me.btnReceber)
        Me.LayoutControl2.Controls.Add(Me.btExcluir)
        Me.LayoutControl2.Controls.Add(Me.btnConsultarTicket)
        Me.LayoutControl2.Controls.Add(Me.btnNovo)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LayoutControl2.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlGroup3})
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 681)
        Me.LayoutControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(950, 0, 970, 1044)
        Me.LayoutControl2.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl2.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl2.Root = LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(1024, 87)
        Me.LayoutControl2.TabIndex = 5
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(163, 3)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(83, 22)
        Me.SimpleButton1.TabIndex = 4
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.Control = Me.SimpleButton1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(83, 81)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup3.CustomizationFormText = "lciFechar"
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(85, 87)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'FormAssistant1
        '
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroPedido)
        Me.LayoutControl1.Controls.Add(Me.lblSubtotal)
        Me.LayoutControl1.Controls.Add(Me.lblDesconto)
        Me.LayoutControl1.Controls.Add(Me.lblTotal)
        Me.LayoutControl1.Controls.Add(Me.grdControlTickets)
        Me.LayoutControl1.Controls.Add(Me.txtTicketPlaca)
        Me.LayoutControl1.Controls.Add(Me.txtNomeCliente)
        Me.LayoutControl1.Controls.Add(Me.txtCpfCnpj)
        Me.LayoutControl1.Controls.Add(Me.txtEmail)
        Me.LayoutControl1.Controls.Add(Me.lblTicketPlaca)
        Me.LayoutControl1.Controls.Add(Me.lblPermanencia)
        Me.LayoutControl1.Controls.Add(Me.lblMesaCartao)
        Me.LayoutControl1.Controls.Add(Me.cboConvenios)
        Me.LayoutControl1.Controls.Add(Me.chkChamaVeiculo)
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1081, 88, 650, 400)
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1032, 616)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelControl3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelControl3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseBorderColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.Location = New System.Drawing.Point(0, 581)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LabelControl3.Size = New System.Drawing.Size(58, 25)
        Me.LabelControl3.TabIndex = 17
        Me.LabelControl3.Text = "Total"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(10, 216)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(245, 13)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "Preenchar os dados abaixo para emissão da nota"
        '
        'lblNumeroPedido
        '
        Me.lblNumeroPedido.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroPedido.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblNumeroPedido.Appearance.Options.UseFont = True
        Me.lblNumeroPedido.Appearance.Options.UseForeColor = True
        Me.lblNumeroPedido.Appearance.Options.UseTextOptions = True
        Me.lblNumeroPedido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNumeroPedido.AutoEllipsis = True
        Me.lblNumeroPedido.Location = New System.Drawing.Point(110, 12)
        Me.lblNumeroPedido.Name = "lblNumeroPedido"
        Me.lblNumeroPedido.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblNumeroPedido.Size = New System.Drawing.Size(351, 25)
        Me.lblNumeroPedido.TabIndex = 13
        Me.lblNumeroPedido.Text = "0"
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtotal.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSubtotal.Appearance.Options.UseFont = True
        Me.lblSubtotal.Appearance.Options.UseForeColor = True
        Me.lblSubtotal.Appearance.Options.UseTextOptions = True
        Me.lblSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSubtotal.Location = New System.Drawing.Point(99, 534)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblSubtotal.Size = New System.Drawing.Size(361, 19)
        Me.lblSubtotal.TabIndex = 12
        Me.lblSubtotal.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblDesconto.Appearance.Options.UseFont = True
        Me.lblDesconto.Appearance.Options.UseForeColor = True
        Me.lblDesconto.Appearance.Options.UseTextOptions = True
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDesconto.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesconto.Location = New System.Drawing.Point(105, 559)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblDesconto.Size = New System.Drawing.Size(355, 19)
        Me.lblDesconto.TabIndex = 11
        Me.lblDesconto.Text = "0,00"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTotal.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTotal.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseBorderColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTotal.Location = New System.Drawing.Point(58, 581)
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Padding = New System.Windows.Forms.Padding(0, 0, 18, 0)
        Me.lblTotal.Size = New System.Drawing.Size(405, 25)
        Me.lblTotal.TabIndex = 10
        Me.lblTotal.Text = "0,00"
        Me.lblTotal.ToolTip = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'grdControlTickets
        '
        Me.grdControlTickets.Location = New System.Drawing.Point(463, 10)
        Me.grdControlTickets.MainView = Me.grdViewTickets
        Me.grdControlTickets.Name = "grdControlTickets"
        Me.grdControlTickets.Size = New System.Drawing.Size(559, 596)
        Me.grdControlTickets.TabIndex = 6
        Me.grdControlTickets.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTickets})
        '
        'grdViewTickets
        '
        Me.grdViewTickets.GridControl = Me.grdControlTickets
        Me.grdViewTickets.Name = "grdViewTickets"
        '
        'txtTicketPlaca
        '
        Me.txtTicketPlaca.Location = New System.Drawing.Point(10, 100)
        Me.txtTicketPlaca.Name = "txtTicketPlaca"
        Me.txtTicketPlaca.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicketPlaca.Properties.Appearance.Options.UseFont = True
        Me.txtTicketPlaca.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTicketPlaca.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTicketPlaca.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTicketPlaca.Size = New System.Drawing.Size(334, 32)
        Me.txtTicketPlaca.TabIndex = 5
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.Location = New System.Drawing.Point(10, 263)
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.Properties.Appearance.Options.UseFont = True
        Me.txtNomeCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeCliente.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeCliente.Size = New System.Drawing.Size(443, 30)
        Me.txtNomeCliente.TabIndex = 7
        '
        'txtCpfCnpj
        '
        Me.txtCpfCnpj.Location = New System.Drawing.Point(10, 335)
        Me.txtCpfCnpj.Name = "txtCpfCnpj"
        Me.txtCpfCnpj.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpfCnpj.Properties.Appearance.Options.UseFont = True
        Me.txtCpfCnpj.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCpfCnpj.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCpfCnpj.Size = New System.Drawing.Size(443, 30)
        Me.txtCpfCnpj.TabIndex = 8
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(10, 407)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmail.Size = New System.Drawing.Size(443, 30)
        Me.txtEmail.TabIndex = 9
        '
        'lblTicketPlaca
        '
        Me.lblTicketPlaca.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicketPlaca.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTicketPlaca.Appearance.Options.UseFont = True
        Me.lblTicketPlaca.Appearance.Options.UseForeColor = True
        Me.lblTicketPlaca.Appearance.Options.UseTextOptions = True
        Me.lblTicketPlaca.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTicketPlaca.Location = New System.Drawing.Point(158, 484)
        Me.lblTicketPlaca.Name = "lblTicketPlaca"
        Me.lblTicketPlaca.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblTicketPlaca.Size = New System.Drawing.Size(302, 19)
        Me.lblTicketPlaca.TabIndex = 12
        Me.lblTicketPlaca.Text = "0"
        '
        'lblPermanencia
        '
        Me.lblPermanencia.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermanencia.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblPermanencia.Appearance.Options.UseFont = True
        Me.lblPermanencia.Appearance.Options.UseForeColor = True
        Me.lblPermanencia.Appearance.Options.UseTextOptions = True
        Me.lblPermanencia.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPermanencia.Location = New System.Drawing.Point(347, 509)
        Me.lblPermanencia.Name = "lblPermanencia"
        Me.lblPermanencia.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblPermanencia.Size = New System.Drawing.Size(113, 19)
        Me.lblPermanencia.TabIndex = 12
        Me.lblPermanencia.Text = "0"
        '
        'lblMesaCartao
        '
        Me.lblMesaCartao.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaCartao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblMesaCartao.Appearance.Options.UseFont = True
        Me.lblMesaCartao.Appearance.Options.UseForeColor = True
        Me.lblMesaCartao.Appearance.Options.UseTextOptions = True
        Me.lblMesaCartao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblMesaCartao.AutoEllipsis = True
        Me.lblMesaCartao.Location = New System.Drawing.Point(66, 41)
        Me.lblMesaCartao.Name = "lblMesaCartao"
        Me.lblMesaCartao.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblMesaCartao.Size = New System.Drawing.Size(395, 25)
        Me.lblMesaCartao.TabIndex = 13
        Me.lblMesaCartao.Text = "0"
        '
        'cboConvenios
        '
        Me.cboConvenios.Location = New System.Drawing.Point(10, 174)
        Me.cboConvenios.Name = "cboConvenios"
        Me.cboConvenios.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboConvenios.Properties.Appearance.Options.UseFont = True
        Me.cboConvenios.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboConvenios.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboConvenios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboConvenios.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboConvenios.Size = New System.Drawing.Size(443, 30)
        Me.cboConvenios.TabIndex = 14
        '
        'chkChamaVeiculo
        '
        Me.chkChamaVeiculo.Location = New System.Drawing.Point(349, 108)
        Me.chkChamaVeiculo.Margin = New System.Windows.Forms.Padding(15)
        Me.chkChamaVeiculo.Name = "chkChamaVeiculo"
        Me.chkChamaVeiculo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChamaVeiculo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.chkChamaVeiculo.Properties.Appearance.Options.UseFont = True
        Me.chkChamaVeiculo.Properties.Appearance.Options.UseForeColor = True
        Me.chkChamaVeiculo.Properties.Caption = "Solicitar Veículo"
        Me.chkChamaVeiculo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkChamaVeiculo.Size = New System.Drawing.Size(104, 19)
        Me.chkChamaVeiculo.TabIndex = 15
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTicketPlaca, Me.LayoutControlItem1, Me.lciNomeCliente, Me.lciCpfCnpj, Me.lciEmail, Me.EmptySpaceItem3, Me.lctTotal, Me.lciDesconto, Me.lciSubTotal, Me.lciTickiPlaca, Me.lciPermanencia, Me.lciNumeroPedido, Me.lciMesaCartao, Me.lciConvenios, Me.lciInfoDados, Me.lciSolicitarVeiculo, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1032, 616)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciTicketPlaca
        '
        Me.lciTicketPlaca.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTicketPlaca.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTicketPlaca.AppearanceItemCaption.Options.UseFont = True
        Me.lciTicketPlaca.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTicketPlaca.Control = Me.txtTicketPlaca
        Me.lciTicketPlaca.Location = New System.Drawing.Point(0, 58)
        Me.lciTicketPlaca.Name = "lciTicketPlaca"
        Me.lciTicketPlaca.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 3, 10, 10)
        Me.lciTicketPlaca.Size = New System.Drawing.Size(347, 74)
        Me.lciTicketPlaca.Text = "Digite a Placa do Veículo ou Número do Ticket*"
        Me.lciTicketPlaca.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTicketPlaca.TextSize = New System.Drawing.Size(334, 19)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlTickets
        Me.LayoutControlItem1.CustomizationFormText = "lciGridTicket"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(463, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(559, 596)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciNomeCliente
        '
        Me.lciNomeCliente.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNomeCliente.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciNomeCliente.AppearanceItemCaption.Options.UseFont = True
        Me.lciNomeCliente.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciNomeCliente.Control = Me.txtNomeCliente
        Me.lciNomeCliente.Location = New System.Drawing.Point(0, 221)
        Me.lciNomeCliente.Name = "lciNomeCliente"
        Me.lciNomeCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciNomeCliente.Size = New System.Drawing.Size(463, 72)
        Me.lciNomeCliente.Text = "Nome do Cliente "
        Me.lciNomeCliente.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNomeCliente.TextSize = New System.Drawing.Size(334, 19)
        '
        'lciCpfCnpj
        '
        Me.lciCpfCnpj.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCpfCnpj.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCpfCnpj.AppearanceItemCaption.Options.UseFont = True
        Me.lciCpfCnpj.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCpfCnpj.Control = Me.txtCpfCnpj
        Me.lciCpfCnpj.Location = New System.Drawing.Point(0, 293)
        Me.lciCpfCnpj.Name = "lciCpfCnpj"
        Me.lciCpfCnpj.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciCpfCnpj.Size = New System.Drawing.Size(463, 72)
        Me.lciCpfCnpj.Text = "CPF ou CNPJ"
        Me.lciCpfCnpj.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCpfCnpj.TextSize = New System.Drawing.Size(334, 19)
        '
        'lciEmail
        '
        Me.lciEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciEmail.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciEmail.AppearanceItemCaption.Options.UseFont = True
        Me.lciEmail.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciEmail.Control = Me.txtEmail
        Me.lciEmail.Location = New System.Drawing.Point(0, 365)
        Me.lciEmail.Name = "lciEmail"
        Me.lciEmail.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciEmail.Size = New System.Drawing.Size(463, 72)
        Me.lciEmail.Text = "Email "
        Me.lciEmail.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEmail.TextSize = New System.Drawing.Size(334, 19)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 437)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(463, 34)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lctTotal
        '
        Me.lctTotal.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lctTotal.AppearanceItemCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lctTotal.AppearanceItemCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lctTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lctTotal.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lctTotal.AppearanceItemCaption.Options.UseBackColor = True
        Me.lctTotal.AppearanceItemCaption.Options.UseBorderColor = True
        Me.lctTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lctTotal.AppearanceItemCaption.Options.UseForeColor = True
        Me.lctTotal.Control = Me.lblTotal
        Me.lctTotal.Location = New System.Drawing.Point(58, 571)
        Me.lctTotal.MinSize = New System.Drawing.Size(400, 25)
        Me.lctTotal.Name = "lctTotal"
        Me.lctTotal.OptionsPrint.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lctTotal.OptionsPrint.AppearanceItemCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lctTotal.OptionsPrint.AppearanceItemCaption.Options.UseBackColor = True
        Me.lctTotal.OptionsPrint.AppearanceItemCaption.Options.UseBorderColor = True
        Me.lctTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lctTotal.Size = New System.Drawing.Size(405, 25)
        Me.lctTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lctTotal.Text = "Total"
        Me.lctTotal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lctTotal.TextLocation = DevExpress.Utils.Locations.Left
        Me.lctTotal.TextSize = New System.Drawing.Size(0, 0)
        Me.lctTotal.TextToControlDistance = 0
        Me.lctTotal.TextVisible = False
        Me.lctTotal.TrimClientAreaToControl = False
        '
        'lciDesconto
        '
        Me.lciDesconto.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDesconto.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciDesconto.AppearanceItemCaption.Options.UseFont = True
        Me.lciDesconto.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciDesconto.Control = Me.lblDesconto
        Me.lciDesconto.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciDesconto.Location = New System.Drawing.Point(0, 546)
        Me.lciDesconto.MinSize = New System.Drawing.Size(396, 25)
        Me.lciDesconto.Name = "lciDesconto"
        Me.lciDesconto.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 3, 3, 3)
        Me.lciDesconto.Size = New System.Drawing.Size(463, 25)
        Me.lciDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDesconto.Text = "Desconto"
        Me.lciDesconto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciDesconto.TextSize = New System.Drawing.Size(90, 25)
        Me.lciDesconto.TextToControlDistance = 5
        '
        'lciSubTotal
        '
        Me.lciSubTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSubTotal.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciSubTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciSubTotal.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciSubTotal.Control = Me.lblSubtotal
        Me.lciSubTotal.Location = New System.Drawing.Point(0, 521)
        Me.lciSubTotal.MinSize = New System.Drawing.Size(370, 25)
        Me.lciSubTotal.Name = "lciSubTotal"
        Me.lciSubTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 3, 3, 3)
        Me.lciSubTotal.Size = New System.Drawing.Size(463, 25)
        Me.lciSubTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubTotal.Text = "SubTotal"
        Me.lciSubTotal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSubTotal.TextSize = New System.Drawing.Size(84, 25)
        Me.lciSubTotal.TextToControlDistance = 5
        '
        'lciTickiPlaca
        '
        Me.lciTickiPlaca.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTickiPlaca.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTickiPlaca.AppearanceItemCaption.Options.UseFont = True
        Me.lciTickiPlaca.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTickiPlaca.Control = Me.lblTicketPlaca
        Me.lciTickiPlaca.CustomizationFormText = "Ticket"
        Me.lciTickiPlaca.Location = New System.Drawing.Point(0, 471)
        Me.lciTickiPlaca.MinSize = New System.Drawing.Size(370, 25)
        Me.lciTickiPlaca.Name = "lciTickiPlaca"
        Me.lciTickiPlaca.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 3, 3, 3)
        Me.lciTickiPlaca.Size = New System.Drawing.Size(463, 25)
        Me.lciTickiPlaca.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTickiPlaca.Text = "Ticket ou Placa"
        Me.lciTickiPlaca.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTickiPlaca.TextSize = New System.Drawing.Size(143, 25)
        Me.lciTickiPlaca.TextToControlDistance = 5
        '
        'lciPermanencia
        '
        Me.lciPermanencia.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPermanencia.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciPermanencia.AppearanceItemCaption.Options.UseFont = True
        Me.lciPermanencia.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciPermanencia.Control = Me.lblPermanencia
        Me.lciPermanencia.CustomizationFormText = "Permanencia"
        Me.lciPermanencia.Location = New System.Drawing.Point(0, 496)
        Me.lciPermanencia.MinSize = New System.Drawing.Size(370, 25)
        Me.lciPermanencia.Name = "lciPermanencia"
        Me.lciPermanencia.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 3, 3, 3)
        Me.lciPermanencia.Size = New System.Drawing.Size(463, 25)
        Me.lciPermanencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPermanencia.Text = "Permanencia (Min)"
        Me.lciPermanencia.TextSize = New System.Drawing.Size(334, 25)
        '
        'lciNumeroPedido
        '
        Me.lciNumeroPedido.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNumeroPedido.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciNumeroPedido.AppearanceItemCaption.Options.UseFont = True
        Me.lciNumeroPedido.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciNumeroPedido.Control = Me.lblNumeroPedido
        Me.lciNumeroPedido.Location = New System.Drawing.Point(0, 0)
        Me.lciNumeroPedido.MinSize = New System.Drawing.Size(113, 29)
        Me.lciNumeroPedido.Name = "lciNumeroPedido"
        Me.lciNumeroPedido.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.lciNumeroPedido.Size = New System.Drawing.Size(463, 29)
        Me.lciNumeroPedido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroPedido.Text = "Nº Pedido"
        Me.lciNumeroPedido.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciNumeroPedido.TextSize = New System.Drawing.Size(95, 25)
        Me.lciNumeroPedido.TextToControlDistance = 5
        '
        'lciMesaCartao
        '
        Me.lciMesaCartao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMesaCartao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciMesaCartao.AppearanceItemCaption.Options.UseFont = True
        Me.lciMesaCartao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciMesaCartao.Control = Me.lblMesaCartao
        Me.lciMesaCartao.CustomizationFormText = "Nº Pedido"
        Me.lciMesaCartao.Location = New System.Drawing.Point(0, 29)
        Me.lciMesaCartao.MinSize = New System.Drawing.Size(113, 29)
        Me.lciMesaCartao.Name = "lciMesaCartao"
        Me.lciMesaCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.lciMesaCartao.Size = New System.Drawing.Size(463, 29)
        Me.lciMesaCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMesaCartao.Text = "Mesa"
        Me.lciMesaCartao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciMesaCartao.TextSize = New System.Drawing.Size(51, 25)
        Me.lciMesaCartao.TextToControlDistance = 5
        Me.lciMesaCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciConvenios
        '
        Me.lciConvenios.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciConvenios.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciConvenios.AppearanceItemCaption.Options.UseFont = True
        Me.lciConvenios.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciConvenios.Control = Me.cboConvenios
        Me.lciConvenios.Location = New System.Drawing.Point(0, 132)
        Me.lciConvenios.Name = "lciConvenios"
        Me.lciConvenios.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciConvenios.Size = New System.Drawing.Size(463, 72)
        Me.lciConvenios.Text = "Convênios"
        Me.lciConvenios.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciConvenios.TextSize = New System.Drawing.Size(334, 19)
        Me.lciConvenios.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciInfoDados
        '
        Me.lciInfoDados.AppearanceItemCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciInfoDados.AppearanceItemCaption.Options.UseBorderColor = True
        Me.lciInfoDados.Control = Me.LabelControl1
        Me.lciInfoDados.Location = New System.Drawing.Point(0, 204)
        Me.lciInfoDados.Name = "lciInfoDados"
        Me.lciInfoDados.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.lciInfoDados.Size = New System.Drawing.Size(463, 17)
        Me.lciInfoDados.TextSize = New System.Drawing.Size(0, 0)
        Me.lciInfoDados.TextVisible = False
        '
        'lciSolicitarVeiculo
        '
        Me.lciSolicitarVeiculo.Control = Me.chkChamaVeiculo
        Me.lciSolicitarVeiculo.Location = New System.Drawing.Point(347, 58)
        Me.lciSolicitarVeiculo.Name = "lciSolicitarVeiculo"
        Me.lciSolicitarVeiculo.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 40, 3)
        Me.lciSolicitarVeiculo.Size = New System.Drawing.Size(116, 74)
        Me.lciSolicitarVeiculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.lciSolicitarVeiculo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSolicitarVeiculo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSolicitarVeiculo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSolicitarVeiculo.TextToControlDistance = 0
        Me.lciSolicitarVeiculo.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LabelControl3
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 571)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsPrint.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LayoutControlItem6.OptionsPrint.AppearanceItemCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LayoutControlItem6.OptionsPrint.AppearanceItemCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LayoutControlItem6.OptionsPrint.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem6.OptionsPrint.AppearanceItemCaption.Options.UseBorderColor = True
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(58, 25)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'frm_estacionamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(LayoutControl4)
        Me.Controls.Add(Me.LayoutControl2)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frm_estacionamento"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estacionamento"
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConsultar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl4.ResumeLayout(False)
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcifechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlTickets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTickets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTicketPlaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCpfCnpj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboConvenios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChamaVeiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTicketPlaca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNomeCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCpfCnpj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lctTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTickiPlaca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPermanencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConvenios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInfoDados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSolicitarVeiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents grdControlTickets As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTickets As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTicketPlaca As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNomeCliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCpfCnpj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTicketPlaca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNomeCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCpfCnpj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Public WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciCabecalho As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcifechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Private WithEvents btnReceber As DevExpress.XtraEditors.SimpleButton
    Protected WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btExcluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lctTotal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDesconto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSubtotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciSubTotal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTicketPlaca As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTickiPlaca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPermanencia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciPermanencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNumeroPedido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciNumeroPedido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMesaCartao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciMesaCartao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnConsultar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConsultarTicket As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciConvenios As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboConvenios As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkChamaVeiculo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciSolicitarVeiculo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciInfoDados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
End Class
