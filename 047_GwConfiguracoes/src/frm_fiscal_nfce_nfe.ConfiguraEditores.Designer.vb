Partial Class frm_fiscal_nfce_nfe
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fiscal_nfce_nfe))
        Dim SuperToolTip47 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem37 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip48 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem38 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip49 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem39 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip50 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem40 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip51 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem41 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem58 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.txtSerial.EnterMoveNextControl = True
        Me.txtSerial.Location = New System.Drawing.Point(807, 215)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtSerial.Properties.Appearance.Options.UseBorderColor = True
        Me.txtSerial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSerial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSerial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtSerial.Properties.ReadOnly = True
        Me.txtSerial.Size = New System.Drawing.Size(35, 20)
        Me.txtSerial.TabIndex = 29
        '
        'txtNomeContainer
        '
        Me.txtNomeContainer.EnterMoveNextControl = True
        Me.txtNomeContainer.Location = New System.Drawing.Point(716, 215)
        Me.txtNomeContainer.Name = "txtNomeContainer"
        Me.txtNomeContainer.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtNomeContainer.Properties.Appearance.Options.UseBorderColor = True
        Me.txtNomeContainer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeContainer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeContainer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtNomeContainer.Properties.ReadOnly = True
        Me.txtNomeContainer.Size = New System.Drawing.Size(87, 20)
        Me.txtNomeContainer.TabIndex = 28
        '
        'txtNomeProvedor
        '
        Me.txtNomeProvedor.EnterMoveNextControl = True
        Me.txtNomeProvedor.Location = New System.Drawing.Point(536, 215)
        Me.txtNomeProvedor.Name = "txtNomeProvedor"
        Me.txtNomeProvedor.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtNomeProvedor.Properties.Appearance.Options.UseBorderColor = True
        Me.txtNomeProvedor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeProvedor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeProvedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtNomeProvedor.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNomeProvedor.Size = New System.Drawing.Size(176, 20)
        Me.txtNomeProvedor.TabIndex = 27
        '
        'txtTipoCertificado
        '
        Me.txtTipoCertificado.EnterMoveNextControl = True
        Me.txtTipoCertificado.Location = New System.Drawing.Point(356, 215)
        Me.txtTipoCertificado.Name = "txtTipoCertificado"
        Me.txtTipoCertificado.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtTipoCertificado.Properties.Appearance.Options.UseBorderColor = True
        Me.txtTipoCertificado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTipoCertificado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTipoCertificado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtTipoCertificado.Properties.ReadOnly = True
        Me.txtTipoCertificado.Size = New System.Drawing.Size(176, 20)
        Me.txtTipoCertificado.TabIndex = 26
        '
        'btnConsultaLicencaNFCe
        '
        Me.btnConsultaLicencaNFCe.ImageOptions.Image = CType(resources.GetObject("btnConsultaLicencaNFCe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConsultaLicencaNFCe.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnConsultaLicencaNFCe.Location = New System.Drawing.Point(193, 299)
        Me.btnConsultaLicencaNFCe.Name = "btnConsultaLicencaNFCe"
        Me.btnConsultaLicencaNFCe.Size = New System.Drawing.Size(60, 46)
        Me.btnConsultaLicencaNFCe.TabIndex = 272
        '
        'btnConfrmaCertMultNFCe
        '
        Me.btnConfrmaCertMultNFCe.ImageOptions.Image = CType(resources.GetObject("btnConfrmaCertMultNFCe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfrmaCertMultNFCe.Location = New System.Drawing.Point(926, 453)
        Me.btnConfrmaCertMultNFCe.Name = "btnConfrmaCertMultNFCe"
        Me.btnConfrmaCertMultNFCe.Size = New System.Drawing.Size(60, 36)
        Me.btnConfrmaCertMultNFCe.TabIndex = 271
        '
        'btnAbrirCertMultNFCe
        '
        Me.btnAbrirCertMultNFCe.Appearance.Image = CType(resources.GetObject("btnAbrirCertMultNFCe.Appearance.Image"), System.Drawing.Image)
        Me.btnAbrirCertMultNFCe.Appearance.Options.UseImage = True
        Me.btnAbrirCertMultNFCe.ImageOptions.Image = CType(resources.GetObject("btnAbrirCertMultNFCe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAbrirCertMultNFCe.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnAbrirCertMultNFCe.Location = New System.Drawing.Point(798, 453)
        Me.btnAbrirCertMultNFCe.Name = "btnAbrirCertMultNFCe"
        Me.btnAbrirCertMultNFCe.Size = New System.Drawing.Size(60, 36)
        Me.btnAbrirCertMultNFCe.TabIndex = 270
        '
        'btnExcluirCertMultNFCe
        '
        Me.btnExcluirCertMultNFCe.ImageOptions.Image = CType(resources.GetObject("btnExcluirCertMultNFCe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluirCertMultNFCe.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnExcluirCertMultNFCe.Location = New System.Drawing.Point(862, 453)
        Me.btnExcluirCertMultNFCe.Name = "btnExcluirCertMultNFCe"
        Me.btnExcluirCertMultNFCe.Size = New System.Drawing.Size(60, 36)
        Me.btnExcluirCertMultNFCe.TabIndex = 269
        '
        'txtSenhaCertificadoMultNFCe
        '
        Me.txtSenhaCertificadoMultNFCe.Location = New System.Drawing.Point(674, 469)
        Me.txtSenhaCertificadoMultNFCe.Name = "txtSenhaCertificadoMultNFCe"
        Me.txtSenhaCertificadoMultNFCe.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenhaCertificadoMultNFCe.Size = New System.Drawing.Size(120, 20)
        Me.txtSenhaCertificadoMultNFCe.TabIndex = 268
        '
        'lblCaminhoCertificadoMultNFCe
        '
        Me.lblCaminhoCertificadoMultNFCe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCaminhoCertificadoMultNFCe.Location = New System.Drawing.Point(66, 469)
        Me.lblCaminhoCertificadoMultNFCe.Name = "lblCaminhoCertificadoMultNFCe"
        Me.lblCaminhoCertificadoMultNFCe.Size = New System.Drawing.Size(604, 20)
        Me.lblCaminhoCertificadoMultNFCe.TabIndex = 267
        '
        'txtCodigoSegMultNFCe
        '
        Me.txtCodigoSegMultNFCe.Location = New System.Drawing.Point(494, 445)
        Me.txtCodigoSegMultNFCe.Name = "txtCodigoSegMultNFCe"
        Me.txtCodigoSegMultNFCe.Size = New System.Drawing.Size(492, 20)
        Me.txtCodigoSegMultNFCe.TabIndex = 266
        '
        'txtidCscMultNFCe
        '
        Me.txtidCscMultNFCe.Location = New System.Drawing.Point(66, 445)
        Me.txtidCscMultNFCe.Name = "txtidCscMultNFCe"
        Me.txtidCscMultNFCe.Size = New System.Drawing.Size(424, 20)
        Me.txtidCscMultNFCe.TabIndex = 265
        '
        'lblimMultNFCe
        '
        Me.lblimMultNFCe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblimMultNFCe.Location = New System.Drawing.Point(670, 365)
        Me.lblimMultNFCe.Name = "lblimMultNFCe"
        Me.lblimMultNFCe.Size = New System.Drawing.Size(316, 20)
        Me.lblimMultNFCe.TabIndex = 264
        '
        'lblieMultNFCe
        '
        Me.lblieMultNFCe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblieMultNFCe.Location = New System.Drawing.Point(351, 365)
        Me.lblieMultNFCe.Name = "lblieMultNFCe"
        Me.lblieMultNFCe.Size = New System.Drawing.Size(315, 20)
        Me.lblieMultNFCe.TabIndex = 263
        '
        'lblCnpjMultNFCe
        '
        Me.lblCnpjMultNFCe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCnpjMultNFCe.Location = New System.Drawing.Point(66, 365)
        Me.lblCnpjMultNFCe.Name = "lblCnpjMultNFCe"
        Me.lblCnpjMultNFCe.Size = New System.Drawing.Size(281, 20)
        Me.lblCnpjMultNFCe.TabIndex = 262
        '
        'lblidlojaMultNFCe
        '
        Me.lblidlojaMultNFCe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblidlojaMultNFCe.Location = New System.Drawing.Point(257, 315)
        Me.lblidlojaMultNFCe.Name = "lblidlojaMultNFCe"
        Me.lblidlojaMultNFCe.Size = New System.Drawing.Size(100, 20)
        Me.lblidlojaMultNFCe.TabIndex = 261
        '
        'lblRazaoMultNFCe
        '
        Me.lblRazaoMultNFCe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazaoMultNFCe.Location = New System.Drawing.Point(438, 315)
        Me.lblRazaoMultNFCe.Name = "lblRazaoMultNFCe"
        Me.lblRazaoMultNFCe.Size = New System.Drawing.Size(548, 20)
        Me.lblRazaoMultNFCe.TabIndex = 260
        '
        'lblFantasiaMultNFCe
        '
        Me.lblFantasiaMultNFCe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasiaMultNFCe.Location = New System.Drawing.Point(361, 315)
        Me.lblFantasiaMultNFCe.Name = "lblFantasiaMultNFCe"
        Me.lblFantasiaMultNFCe.Size = New System.Drawing.Size(73, 20)
        Me.lblFantasiaMultNFCe.TabIndex = 259
        '
        'txtChaveMultNFCe
        '
        Me.txtChaveMultNFCe.Location = New System.Drawing.Point(66, 315)
        Me.txtChaveMultNFCe.Name = "txtChaveMultNFCe"
        Me.txtChaveMultNFCe.Size = New System.Drawing.Size(123, 20)
        Me.txtChaveMultNFCe.TabIndex = 258
        '
        'chkHabilitaMultNFCe
        '
        Me.chkHabilitaMultNFCe.Location = New System.Drawing.Point(66, 275)
        Me.chkHabilitaMultNFCe.Name = "chkHabilitaMultNFCe"
        Me.chkHabilitaMultNFCe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHabilitaMultNFCe.Properties.Appearance.Options.UseFont = True
        Me.chkHabilitaMultNFCe.Properties.Caption = "Habilita Mult-NFCe"
        Me.chkHabilitaMultNFCe.Size = New System.Drawing.Size(920, 19)
        Me.chkHabilitaMultNFCe.TabIndex = 257
        '
        'chkNfceOff
        '
        Me.chkNfceOff.Location = New System.Drawing.Point(489, 169)
        Me.chkNfceOff.Name = "chkNfceOff"
        Me.chkNfceOff.Properties.Caption = "NFCe Off-Line"
        Me.chkNfceOff.Size = New System.Drawing.Size(335, 19)
        Me.chkNfceOff.TabIndex = 255
        '
        'chkNfceHomologacao
        '
        Me.chkNfceHomologacao.Enabled = False
        Me.chkNfceHomologacao.Location = New System.Drawing.Point(828, 169)
        Me.chkNfceHomologacao.Name = "chkNfceHomologacao"
        Me.chkNfceHomologacao.Properties.Caption = "Habilitar NFCe Homologação"
        Me.chkNfceHomologacao.Size = New System.Drawing.Size(157, 19)
        ToolTipTitleItem49.Text = "NFCe"
        ToolTipItem49.LeftIndent = 6
        ToolTipItem49.Text = "Habilita ambiente de teste do certificado NFCe."
        ToolTipTitleItem50.LeftIndent = 6
        ToolTipTitleItem50.Text = "Cydarel"
        SuperToolTip47.Items.Add(ToolTipTitleItem49)
        SuperToolTip47.Items.Add(ToolTipItem49)
        SuperToolTip47.Items.Add(ToolTipSeparatorItem37)
        SuperToolTip47.Items.Add(ToolTipTitleItem50)
        Me.chkNfceHomologacao.SuperTip = SuperToolTip47
        Me.chkNfceHomologacao.TabIndex = 22
        '
        'chkHabilitaNfce
        '
        Me.chkHabilitaNfce.EnterMoveNextControl = True
        Me.chkHabilitaNfce.Location = New System.Drawing.Point(66, 169)
        Me.chkHabilitaNfce.Name = "chkHabilitaNfce"
        Me.chkHabilitaNfce.Properties.Caption = "Habilitar NFCe"
        Me.chkHabilitaNfce.Size = New System.Drawing.Size(186, 19)
        Me.chkHabilitaNfce.TabIndex = 21
        '
        'txtCodigoSeguranca
        '
        Me.txtCodigoSeguranca.EnterMoveNextControl = True
        Me.txtCodigoSeguranca.Location = New System.Drawing.Point(528, 239)
        Me.txtCodigoSeguranca.Name = "txtCodigoSeguranca"
        Me.txtCodigoSeguranca.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtCodigoSeguranca.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigoSeguranca.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSeguranca.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtCodigoSeguranca.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSeguranca.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCodigoSeguranca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodigoSeguranca.Size = New System.Drawing.Size(446, 20)
        Me.txtCodigoSeguranca.TabIndex = 24
        '
        'txtIdCsc
        '
        Me.txtIdCsc.EnterMoveNextControl = True
        Me.txtIdCsc.Location = New System.Drawing.Point(78, 239)
        Me.txtIdCsc.Name = "txtIdCsc"
        Me.txtIdCsc.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtIdCsc.Properties.Appearance.Options.UseBorderColor = True
        Me.txtIdCsc.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIdCsc.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtIdCsc.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIdCsc.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtIdCsc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtIdCsc.Size = New System.Drawing.Size(446, 20)
        Me.txtIdCsc.TabIndex = 23
        '
        'cboPadraoEmissao
        '
        Me.cboPadraoEmissao.Location = New System.Drawing.Point(336, 169)
        Me.cboPadraoEmissao.Name = "cboPadraoEmissao"
        Me.cboPadraoEmissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPadraoEmissao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPadraoEmissao.Size = New System.Drawing.Size(141, 20)
        Me.cboPadraoEmissao.TabIndex = 256
        '
        'txtLote
        '
        Me.txtLote.Location = New System.Drawing.Point(274, 185)
        Me.txtLote.Name = "txtLote"
        Me.txtLote.Size = New System.Drawing.Size(120, 20)
        Me.txtLote.TabIndex = 254
        '
        'btnNfseSalvar
        '
        Me.btnNfseSalvar.ImageOptions.Image = CType(resources.GetObject("btnNfseSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNfseSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnNfseSalvar.Location = New System.Drawing.Point(652, 169)
        Me.btnNfseSalvar.Name = "btnNfseSalvar"
        Me.btnNfseSalvar.Size = New System.Drawing.Size(334, 36)
        Me.btnNfseSalvar.TabIndex = 253
        '
        'cboNfseRegime
        '
        Me.cboNfseRegime.Location = New System.Drawing.Point(398, 185)
        Me.cboNfseRegime.Name = "cboNfseRegime"
        Me.cboNfseRegime.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboNfseRegime.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboNfseRegime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboNfseRegime.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboNfseRegime.Size = New System.Drawing.Size(250, 20)
        Me.cboNfseRegime.TabIndex = 252
        '
        'txtNfseNumero
        '
        Me.txtNfseNumero.Location = New System.Drawing.Point(170, 185)
        Me.txtNfseNumero.Name = "txtNfseNumero"
        Me.txtNfseNumero.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNfseNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNfseNumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNfseNumero.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNfseNumero.Size = New System.Drawing.Size(100, 20)
        Me.txtNfseNumero.TabIndex = 251
        '
        'txtNfseSerie
        '
        Me.txtNfseSerie.Location = New System.Drawing.Point(66, 185)
        Me.txtNfseSerie.Name = "txtNfseSerie"
        Me.txtNfseSerie.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNfseSerie.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNfseSerie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNfseSerie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNfseSerie.Size = New System.Drawing.Size(100, 20)
        Me.txtNfseSerie.TabIndex = 250
        '
        'btnCopiarCodigoVinculacao
        '
        Me.btnCopiarCodigoVinculacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopiarCodigoVinculacao.ImageOptions.Image = CType(resources.GetObject("btnCopiarCodigoVinculacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopiarCodigoVinculacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnCopiarCodigoVinculacao.Location = New System.Drawing.Point(944, 542)
        Me.btnCopiarCodigoVinculacao.Name = "btnCopiarCodigoVinculacao"
        Me.btnCopiarCodigoVinculacao.Size = New System.Drawing.Size(30, 20)
        Me.btnCopiarCodigoVinculacao.TabIndex = 249
        Me.btnCopiarCodigoVinculacao.ToolTip = "Copiar para área de transferêcia"
        '
        'lblIdLojaMultiSat
        '
        Me.lblIdLojaMultiSat.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdLojaMultiSat.Appearance.Options.UseFont = True
        Me.lblIdLojaMultiSat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblIdLojaMultiSat.Location = New System.Drawing.Point(284, 387)
        Me.lblIdLojaMultiSat.Name = "lblIdLojaMultiSat"
        Me.lblIdLojaMultiSat.Size = New System.Drawing.Size(70, 20)
        Me.lblIdLojaMultiSat.TabIndex = 248
        '
        'btnObterLicencaMultiSat
        '
        Me.btnObterLicencaMultiSat.ImageOptions.Image = CType(resources.GetObject("btnObterLicencaMultiSat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObterLicencaMultiSat.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnObterLicencaMultiSat.Location = New System.Drawing.Point(240, 371)
        Me.btnObterLicencaMultiSat.Name = "btnObterLicencaMultiSat"
        Me.btnObterLicencaMultiSat.Size = New System.Drawing.Size(40, 36)
        Me.btnObterLicencaMultiSat.TabIndex = 247
        Me.btnObterLicencaMultiSat.ToolTip = "Obter os dados da licença"
        '
        'lblImMultiSat
        '
        Me.lblImMultiSat.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImMultiSat.Appearance.Options.UseFont = True
        Me.lblImMultiSat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblImMultiSat.Location = New System.Drawing.Point(471, 427)
        Me.lblImMultiSat.Name = "lblImMultiSat"
        Me.lblImMultiSat.Size = New System.Drawing.Size(176, 18)
        Me.lblImMultiSat.TabIndex = 246
        '
        'lblIeMultiSat
        '
        Me.lblIeMultiSat.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIeMultiSat.Appearance.Options.UseFont = True
        Me.lblIeMultiSat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblIeMultiSat.Location = New System.Drawing.Point(291, 427)
        Me.lblIeMultiSat.Name = "lblIeMultiSat"
        Me.lblIeMultiSat.Size = New System.Drawing.Size(176, 18)
        Me.lblIeMultiSat.TabIndex = 245
        '
        'lblCnpjMultiSat
        '
        Me.lblCnpjMultiSat.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnpjMultiSat.Appearance.Options.UseFont = True
        Me.lblCnpjMultiSat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCnpjMultiSat.Location = New System.Drawing.Point(78, 427)
        Me.lblCnpjMultiSat.Name = "lblCnpjMultiSat"
        Me.lblCnpjMultiSat.Size = New System.Drawing.Size(209, 18)
        Me.lblCnpjMultiSat.TabIndex = 244
        '
        'lblRazaoMultiSat
        '
        Me.lblRazaoMultiSat.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazaoMultiSat.Appearance.Options.UseFont = True
        Me.lblRazaoMultiSat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazaoMultiSat.Location = New System.Drawing.Point(358, 387)
        Me.lblRazaoMultiSat.Name = "lblRazaoMultiSat"
        Me.lblRazaoMultiSat.Size = New System.Drawing.Size(616, 20)
        Me.lblRazaoMultiSat.TabIndex = 243
        '
        'txtLicencaGwMultiSat
        '
        Me.txtLicencaGwMultiSat.Location = New System.Drawing.Point(78, 387)
        Me.txtLicencaGwMultiSat.Name = "txtLicencaGwMultiSat"
        Me.txtLicencaGwMultiSat.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLicencaGwMultiSat.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLicencaGwMultiSat.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLicencaGwMultiSat.Size = New System.Drawing.Size(158, 20)
        Me.txtLicencaGwMultiSat.TabIndex = 242
        '
        'chkMultSat
        '
        Me.chkMultSat.Location = New System.Drawing.Point(78, 348)
        Me.chkMultSat.Name = "chkMultSat"
        Me.chkMultSat.Properties.Caption = "Habilitar Multi SAT"
        Me.chkMultSat.Size = New System.Drawing.Size(158, 19)
        Me.chkMultSat.TabIndex = 241
        '
        'chkNaoUsarGerenciadorSat
        '
        Me.chkNaoUsarGerenciadorSat.Enabled = False
        Me.chkNaoUsarGerenciadorSat.Location = New System.Drawing.Point(217, 169)
        Me.chkNaoUsarGerenciadorSat.Name = "chkNaoUsarGerenciadorSat"
        Me.chkNaoUsarGerenciadorSat.Properties.Caption = "Não Usar Gerenciador GwSat (Somente Local)"
        Me.chkNaoUsarGerenciadorSat.Size = New System.Drawing.Size(241, 19)
        SuperToolTip48.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem51.Text = "Sat"
        ToolTipItem50.LeftIndent = 6
        ToolTipItem50.Text = "Habilite esta opção se o Sat e/ou Certificado estiverem instalados localmente e n" &
    "enhuma outra máquina na rede busca por eles."
        ToolTipTitleItem52.LeftIndent = 6
        ToolTipTitleItem52.Text = "Cydarel"
        SuperToolTip48.Items.Add(ToolTipTitleItem51)
        SuperToolTip48.Items.Add(ToolTipItem50)
        SuperToolTip48.Items.Add(ToolTipSeparatorItem38)
        SuperToolTip48.Items.Add(ToolTipTitleItem52)
        Me.chkNaoUsarGerenciadorSat.SuperTip = SuperToolTip48
        Me.chkNaoUsarGerenciadorSat.TabIndex = 1
        '
        'txtOutrosModelosSat
        '
        Me.txtOutrosModelosSat.EnterMoveNextControl = True
        Me.txtOutrosModelosSat.Location = New System.Drawing.Point(296, 279)
        Me.txtOutrosModelosSat.Name = "txtOutrosModelosSat"
        Me.txtOutrosModelosSat.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOutrosModelosSat.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOutrosModelosSat.Size = New System.Drawing.Size(96, 20)
        Me.txtOutrosModelosSat.TabIndex = 6
        '
        'cmbModeloSat
        '
        Me.cmbModeloSat.EnterMoveNextControl = True
        Me.cmbModeloSat.Location = New System.Drawing.Point(196, 279)
        Me.cmbModeloSat.Name = "cmbModeloSat"
        Me.cmbModeloSat.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloSat.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloSat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloSat.Size = New System.Drawing.Size(96, 20)
        Me.cmbModeloSat.TabIndex = 5
        '
        'btnDllImportaLocal
        '
        Me.btnDllImportaLocal.ImageOptions.Image = CType(resources.GetObject("btnDllImportaLocal.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDllImportaLocal.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDllImportaLocal.Location = New System.Drawing.Point(170, 303)
        Me.btnDllImportaLocal.LookAndFeel.SkinName = "McSkin"
        Me.btnDllImportaLocal.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDllImportaLocal.Name = "btnDllImportaLocal"
        Me.btnDllImportaLocal.Size = New System.Drawing.Size(94, 41)
        ToolTipTitleItem53.Text = "Sat"
        ToolTipItem51.LeftIndent = 6
        ToolTipItem51.Text = "Indique um caminho para Importar a DLL para  o sistema.(A DLL principal deve ser " &
    "renomeada para ""sat.dll"")"
        ToolTipTitleItem54.LeftIndent = 6
        ToolTipTitleItem54.Text = "GW"
        SuperToolTip49.Items.Add(ToolTipTitleItem53)
        SuperToolTip49.Items.Add(ToolTipItem51)
        SuperToolTip49.Items.Add(ToolTipSeparatorItem39)
        SuperToolTip49.Items.Add(ToolTipTitleItem54)
        Me.btnDllImportaLocal.SuperTip = SuperToolTip49
        Me.btnDllImportaLocal.TabIndex = 12
        Me.btnDllImportaLocal.Text = "Importar DLL"
        '
        'btnDllBaixaProvedor
        '
        Me.btnDllBaixaProvedor.ImageOptions.Image = CType(resources.GetObject("btnDllBaixaProvedor.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDllBaixaProvedor.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDllBaixaProvedor.Location = New System.Drawing.Point(78, 303)
        Me.btnDllBaixaProvedor.LookAndFeel.SkinName = "McSkin"
        Me.btnDllBaixaProvedor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDllBaixaProvedor.Name = "btnDllBaixaProvedor"
        Me.btnDllBaixaProvedor.Size = New System.Drawing.Size(88, 41)
        ToolTipTitleItem55.Text = "Sat"
        ToolTipItem52.LeftIndent = 6
        ToolTipItem52.Text = "Baixa DLL do modelo de SAT direto do provedor."
        ToolTipTitleItem56.LeftIndent = 6
        ToolTipTitleItem56.Text = "GW"
        SuperToolTip50.Items.Add(ToolTipTitleItem55)
        SuperToolTip50.Items.Add(ToolTipItem52)
        SuperToolTip50.Items.Add(ToolTipSeparatorItem40)
        SuperToolTip50.Items.Add(ToolTipTitleItem56)
        Me.btnDllBaixaProvedor.SuperTip = SuperToolTip50
        Me.btnDllBaixaProvedor.TabIndex = 11
        Me.btnDllBaixaProvedor.Text = "Obter DLL"
        '
        'txtLimitePC
        '
        Me.txtLimitePC.EnterMoveNextControl = True
        Me.txtLimitePC.Location = New System.Drawing.Point(810, 185)
        Me.txtLimitePC.Name = "txtLimitePC"
        Me.txtLimitePC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLimitePC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLimitePC.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLimitePC.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLimitePC.Properties.MaxLength = 3
        Me.txtLimitePC.Size = New System.Drawing.Size(176, 20)
        Me.txtLimitePC.TabIndex = 2
        '
        'chkHabilitaSatHomologacao
        '
        Me.chkHabilitaSatHomologacao.Enabled = False
        Me.chkHabilitaSatHomologacao.EnterMoveNextControl = True
        Me.chkHabilitaSatHomologacao.Location = New System.Drawing.Point(78, 449)
        Me.chkHabilitaSatHomologacao.Name = "chkHabilitaSatHomologacao"
        Me.chkHabilitaSatHomologacao.Properties.Caption = "Habilitar SAT Homologação"
        Me.chkHabilitaSatHomologacao.Size = New System.Drawing.Size(158, 19)
        Me.chkHabilitaSatHomologacao.TabIndex = 13
        '
        'txtAssinaturaSatHomologa
        '
        Me.txtAssinaturaSatHomologa.Enabled = False
        Me.txtAssinaturaSatHomologa.EnterMoveNextControl = True
        Me.txtAssinaturaSatHomologa.Location = New System.Drawing.Point(798, 488)
        Me.txtAssinaturaSatHomologa.Name = "txtAssinaturaSatHomologa"
        Me.txtAssinaturaSatHomologa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAssinaturaSatHomologa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAssinaturaSatHomologa.Size = New System.Drawing.Size(176, 20)
        Me.txtAssinaturaSatHomologa.TabIndex = 18
        '
        'txtImClienteHomologa
        '
        Me.txtImClienteHomologa.Enabled = False
        Me.txtImClienteHomologa.EnterMoveNextControl = True
        Me.txtImClienteHomologa.Location = New System.Drawing.Point(618, 488)
        Me.txtImClienteHomologa.Name = "txtImClienteHomologa"
        Me.txtImClienteHomologa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtImClienteHomologa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtImClienteHomologa.Size = New System.Drawing.Size(176, 20)
        Me.txtImClienteHomologa.TabIndex = 17
        '
        'txtIeClienteHomologa
        '
        Me.txtIeClienteHomologa.Enabled = False
        Me.txtIeClienteHomologa.EnterMoveNextControl = True
        Me.txtIeClienteHomologa.Location = New System.Drawing.Point(438, 488)
        Me.txtIeClienteHomologa.Name = "txtIeClienteHomologa"
        Me.txtIeClienteHomologa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIeClienteHomologa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIeClienteHomologa.Size = New System.Drawing.Size(176, 20)
        Me.txtIeClienteHomologa.TabIndex = 16
        '
        'txtCnpjSatClienteHomologa
        '
        Me.txtCnpjSatClienteHomologa.Enabled = False
        Me.txtCnpjSatClienteHomologa.EnterMoveNextControl = True
        Me.txtCnpjSatClienteHomologa.Location = New System.Drawing.Point(258, 488)
        Me.txtCnpjSatClienteHomologa.Name = "txtCnpjSatClienteHomologa"
        Me.txtCnpjSatClienteHomologa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCnpjSatClienteHomologa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCnpjSatClienteHomologa.Size = New System.Drawing.Size(176, 20)
        Me.txtCnpjSatClienteHomologa.TabIndex = 15
        '
        'txtCnpjSatHomologa
        '
        Me.txtCnpjSatHomologa.Enabled = False
        Me.txtCnpjSatHomologa.EnterMoveNextControl = True
        Me.txtCnpjSatHomologa.Location = New System.Drawing.Point(78, 488)
        Me.txtCnpjSatHomologa.Name = "txtCnpjSatHomologa"
        Me.txtCnpjSatHomologa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCnpjSatHomologa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCnpjSatHomologa.Size = New System.Drawing.Size(176, 20)
        Me.txtCnpjSatHomologa.TabIndex = 14
        '
        'btnAssociarSodtware
        '
        Me.btnAssociarSodtware.ImageOptions.Image = CType(resources.GetObject("btnAssociarSodtware.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAssociarSodtware.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAssociarSodtware.Location = New System.Drawing.Point(460, 566)
        Me.btnAssociarSodtware.LookAndFeel.SkinName = "McSkin"
        Me.btnAssociarSodtware.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAssociarSodtware.MaximumSize = New System.Drawing.Size(375, 40)
        Me.btnAssociarSodtware.MinimumSize = New System.Drawing.Size(375, 40)
        Me.btnAssociarSodtware.Name = "btnAssociarSodtware"
        Me.btnAssociarSodtware.Size = New System.Drawing.Size(375, 40)
        Me.btnAssociarSodtware.TabIndex = 20
        Me.btnAssociarSodtware.Text = "Associar Software"
        '
        'btnObterCodigoVinculacao
        '
        Me.btnObterCodigoVinculacao.Appearance.Options.UseTextOptions = True
        Me.btnObterCodigoVinculacao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObterCodigoVinculacao.ImageOptions.Image = CType(resources.GetObject("btnObterCodigoVinculacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObterCodigoVinculacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnObterCodigoVinculacao.Location = New System.Drawing.Point(78, 566)
        Me.btnObterCodigoVinculacao.LookAndFeel.SkinName = "McSkin"
        Me.btnObterCodigoVinculacao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnObterCodigoVinculacao.MaximumSize = New System.Drawing.Size(375, 40)
        Me.btnObterCodigoVinculacao.MinimumSize = New System.Drawing.Size(375, 40)
        Me.btnObterCodigoVinculacao.Name = "btnObterCodigoVinculacao"
        Me.btnObterCodigoVinculacao.Size = New System.Drawing.Size(375, 40)
        ToolTipTitleItem57.Text = "Sat"
        ToolTipItem53.LeftIndent = 6
        ToolTipItem53.Text = "Obtem o código de vinculação do SAT"
        ToolTipTitleItem58.LeftIndent = 6
        ToolTipTitleItem58.Text = "Cydarel"
        SuperToolTip51.Items.Add(ToolTipTitleItem57)
        SuperToolTip51.Items.Add(ToolTipItem53)
        SuperToolTip51.Items.Add(ToolTipSeparatorItem41)
        SuperToolTip51.Items.Add(ToolTipTitleItem58)
        Me.btnObterCodigoVinculacao.SuperTip = SuperToolTip51
        Me.btnObterCodigoVinculacao.TabIndex = 19
        Me.btnObterCodigoVinculacao.Text = "Obter Código"
        '
        'lblCodigoVinculacao
        '
        Me.lblCodigoVinculacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblCodigoVinculacao.Location = New System.Drawing.Point(78, 542)
        Me.lblCodigoVinculacao.Name = "lblCodigoVinculacao"
        Me.lblCodigoVinculacao.Size = New System.Drawing.Size(862, 20)
        Me.lblCodigoVinculacao.TabIndex = 10
        '
        'txtConfirmacao
        '
        Me.txtConfirmacao.EnterMoveNextControl = True
        Me.txtConfirmacao.Location = New System.Drawing.Point(677, 279)
        Me.txtConfirmacao.Name = "txtConfirmacao"
        Me.txtConfirmacao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtConfirmacao.Properties.Appearance.Options.UseBorderColor = True
        Me.txtConfirmacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConfirmacao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtConfirmacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConfirmacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtConfirmacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtConfirmacao.Size = New System.Drawing.Size(297, 20)
        Me.txtConfirmacao.TabIndex = 9
        '
        'txtCodigoAtivacao
        '
        Me.txtCodigoAtivacao.EnterMoveNextControl = True
        Me.txtCodigoAtivacao.Location = New System.Drawing.Point(396, 279)
        Me.txtCodigoAtivacao.Name = "txtCodigoAtivacao"
        Me.txtCodigoAtivacao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtCodigoAtivacao.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigoAtivacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoAtivacao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtCodigoAtivacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoAtivacao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCodigoAtivacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodigoAtivacao.Size = New System.Drawing.Size(277, 20)
        Me.txtCodigoAtivacao.TabIndex = 8
        '
        'txtServidor
        '
        Me.txtServidor.EnterMoveNextControl = True
        Me.txtServidor.Location = New System.Drawing.Point(462, 185)
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtServidor.Properties.Appearance.Options.UseBorderColor = True
        Me.txtServidor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtServidor.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtServidor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtServidor.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtServidor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtServidor.Size = New System.Drawing.Size(176, 20)
        Me.txtServidor.TabIndex = 7
        '
        'cmbFabricante
        '
        Me.cmbFabricante.EnterMoveNextControl = True
        Me.cmbFabricante.Location = New System.Drawing.Point(78, 279)
        Me.cmbFabricante.Name = "cmbFabricante"
        Me.cmbFabricante.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbFabricante.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbFabricante.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbFabricante.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbFabricante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFabricante.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFabricante.Size = New System.Drawing.Size(114, 20)
        Me.cmbFabricante.TabIndex = 4
        '
        'chkHabilitaSat
        '
        Me.chkHabilitaSat.EnterMoveNextControl = True
        Me.chkHabilitaSat.Location = New System.Drawing.Point(66, 209)
        Me.chkHabilitaSat.Name = "chkHabilitaSat"
        Me.chkHabilitaSat.Properties.Caption = "Habilitar Sat"
        Me.chkHabilitaSat.Size = New System.Drawing.Size(84, 19)
        Me.chkHabilitaSat.TabIndex = 3
        '
        'chkCupomEletronico
        '
        Me.chkCupomEletronico.EnterMoveNextControl = True
        Me.chkCupomEletronico.Location = New System.Drawing.Point(66, 169)
        Me.chkCupomEletronico.Name = "chkCupomEletronico"
        Me.chkCupomEletronico.Properties.Caption = "Habilitar Cupom Eletrônico"
        Me.chkCupomEletronico.Size = New System.Drawing.Size(147, 19)
        Me.chkCupomEletronico.TabIndex = 0
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomization = False
        Me.LayoutControl2.Controls.Add(Me.chkNFeRegulamentoIcmsPisCofins)
        Me.LayoutControl2.Location = New System.Drawing.Point(54, 135)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.Root
        Me.LayoutControl2.Size = New System.Drawing.Size(944, 496)
        Me.LayoutControl2.TabIndex = 233
        Me.LayoutControl2.Text = "LayoutControl2"
        '
    End Sub

End Class
