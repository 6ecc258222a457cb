Partial Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_recebimento_venda))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan3 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan4 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement11 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        CType(Me.txtCelular.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCelular.Properties.MaxLength = 9
        Me.txtCelular.Size = New System.Drawing.Size(148, 36)
        Me.txtCelular.TabIndex = 5
        '
        'pnlTxtDdd
        '
        Me.pnlTxtDdd.BackColor = System.Drawing.Color.White
        Me.pnlTxtDdd.BackgroundImage = CType(resources.GetObject("pnlTxtDdd.BackgroundImage"), System.Drawing.Image)
        Me.pnlTxtDdd.Controls.Add(Me.txtDdd)
        Me.pnlTxtDdd.Location = New System.Drawing.Point(30, 355)
        Me.pnlTxtDdd.MaximumSize = New System.Drawing.Size(60, 50)
        Me.pnlTxtDdd.MinimumSize = New System.Drawing.Size(60, 50)
        Me.pnlTxtDdd.Name = "pnlTxtDdd"
        Me.pnlTxtDdd.Size = New System.Drawing.Size(60, 50)
        Me.pnlTxtDdd.TabIndex = 29
        '
        'txtDdd
        '
        Me.txtDdd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDdd.EditValue = ""
        Me.txtDdd.Location = New System.Drawing.Point(7, 7)
        Me.txtDdd.MinimumSize = New System.Drawing.Size(40, 35)
        Me.txtDdd.Name = "txtDdd"
        CType(Me.txtDdd.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.txtDdd.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.txtDdd.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        CType(Me.txtDdd.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseBackColor = True
        CType(Me.txtDdd.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDdd.Size = New System.Drawing.Size(45, 36)
        Me.txtDdd.TabIndex = 4
        '
        'pnlTxtMesaCartao
        '
        Me.pnlTxtMesaCartao.BackColor = System.Drawing.Color.White
        Me.pnlTxtMesaCartao.BackgroundImage = CType(resources.GetObject("pnlTxtMesaCartao.BackgroundImage"), System.Drawing.Image)
        Me.pnlTxtMesaCartao.Controls.Add(Me.txtMesa)
        Me.pnlTxtMesaCartao.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTxtMesaCartao.Location = New System.Drawing.Point(30, 39)
        Me.pnlTxtMesaCartao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtMesaCartao.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtMesaCartao.Name = "pnlTxtMesaCartao"
        Me.pnlTxtMesaCartao.Size = New System.Drawing.Size(138, 50)
        Me.pnlTxtMesaCartao.TabIndex = 28
        '
        'txtMesa
        '
        Me.txtMesa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMesa.EditValue = ""
        Me.txtMesa.Location = New System.Drawing.Point(6, 7)
        Me.txtMesa.MaximumSize = New System.Drawing.Size(270, 35)
        Me.txtMesa.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtMesa.Name = "txtMesa"
        CType(Me.txtMesa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.txtMesa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.txtMesa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        CType(Me.txtMesa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseBackColor = True
        CType(Me.txtMesa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMesa.Size = New System.Drawing.Size(124, 35)
        Me.txtMesa.TabIndex = 0
        '
        'grdControlMesas
        '
        Me.grdControlMesas.Location = New System.Drawing.Point(30, 509)
        Me.grdControlMesas.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdControlMesas.MainView = Me.tlvMesasCartoes
        Me.grdControlMesas.MaximumSize = New System.Drawing.Size(0, 210)
        Me.grdControlMesas.MinimumSize = New System.Drawing.Size(0, 210)
        Me.grdControlMesas.Name = "grdControlMesas"
        Me.grdControlMesas.Size = New System.Drawing.Size(240, 210)
        Me.grdControlMesas.TabIndex = 26
        Me.grdControlMesas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlvMesasCartoes})
        '
        'tlvMesasCartoes
        '
        Me.tlvMesasCartoes.Appearance.EmptySpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tlvMesasCartoes.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tlvMesasCartoes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tlvMesasCartoes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaMesa, Me.ColunaModulo})
        Me.tlvMesasCartoes.FocusBorderColor = System.Drawing.Color.Transparent
        Me.tlvMesasCartoes.GridControl = Me.grdControlMesas
        Me.tlvMesasCartoes.Name = "tlvMesasCartoes"
        Me.tlvMesasCartoes.OptionsTiles.ColumnCount = 1
        Me.tlvMesasCartoes.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(0, 8, 12, 8)
        Me.tlvMesasCartoes.OptionsTiles.IndentBetweenGroups = 0
        Me.tlvMesasCartoes.OptionsTiles.IndentBetweenItems = 3
        Me.tlvMesasCartoes.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Never
        Me.tlvMesasCartoes.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tlvMesasCartoes.OptionsTiles.ItemSize = New System.Drawing.Size(230, 50)
        Me.tlvMesasCartoes.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tlvMesasCartoes.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlvMesasCartoes.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlvMesasCartoes.OptionsTiles.RowCount = 0
        Me.tlvMesasCartoes.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.tlvMesasCartoes.TileColumns.Add(TableColumnDefinition1)
        Me.tlvMesasCartoes.TileColumns.Add(TableColumnDefinition2)
        Me.tlvMesasCartoes.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.ColunaMesa
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.Image = My.Resources.Resources.fundoTextBase202
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement1.Text = "ColunaMesa"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement1.TextLocation = New System.Drawing.Point(-12, 0)
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement2.Column = Me.ColunaModulo
        TileViewItemElement2.ImageOptions.Image = My.Resources.Resources.fundoTextBase202
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement2.Text = "ColunaModulo"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.TextLocation = New System.Drawing.Point(10, 0)
        Me.tlvMesasCartoes.TileTemplate.Add(TileViewItemElement1)
        Me.tlvMesasCartoes.TileTemplate.Add(TileViewItemElement2)
        '
        'btnGravaPenduraCortesia
        '
        Me.btnGravaPenduraCortesia.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravaPenduraCortesia.ImageOptions.Image = CType(resources.GetObject("btnGravaPenduraCortesia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravaPenduraCortesia.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravaPenduraCortesia.Location = New System.Drawing.Point(951, 173)
        Me.btnGravaPenduraCortesia.Name = "btnGravaPenduraCortesia"
        Me.btnGravaPenduraCortesia.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnGravaPenduraCortesia.Size = New System.Drawing.Size(40, 36)
        Me.btnGravaPenduraCortesia.TabIndex = 24
        '
        'lblLimiteCliente
        '
        Me.lblLimiteCliente.Appearance.BackColor = System.Drawing.Color.White
        Me.lblLimiteCliente.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.lblLimiteCliente.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteCliente.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblLimiteCliente.Appearance.Options.UseBackColor = True
        Me.lblLimiteCliente.Appearance.Options.UseBorderColor = True
        Me.lblLimiteCliente.Appearance.Options.UseFont = True
        Me.lblLimiteCliente.Appearance.Options.UseForeColor = True
        Me.lblLimiteCliente.Appearance.Options.UseTextOptions = True
        Me.lblLimiteCliente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblLimiteCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblLimiteCliente.Location = New System.Drawing.Point(831, 188)
        Me.lblLimiteCliente.MaximumSize = New System.Drawing.Size(80, 18)
        Me.lblLimiteCliente.MinimumSize = New System.Drawing.Size(80, 18)
        Me.lblLimiteCliente.Name = "lblLimiteCliente"
        Me.lblLimiteCliente.Size = New System.Drawing.Size(80, 18)
        Me.lblLimiteCliente.TabIndex = 23
        Me.lblLimiteCliente.Text = "0,00"
        '
        'lblSaldoCliente
        '
        Me.lblSaldoCliente.Appearance.BackColor = System.Drawing.Color.White
        Me.lblSaldoCliente.Appearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.lblSaldoCliente.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoCliente.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSaldoCliente.Appearance.Options.UseBackColor = True
        Me.lblSaldoCliente.Appearance.Options.UseBorderColor = True
        Me.lblSaldoCliente.Appearance.Options.UseFont = True
        Me.lblSaldoCliente.Appearance.Options.UseForeColor = True
        Me.lblSaldoCliente.Appearance.Options.UseTextOptions = True
        Me.lblSaldoCliente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSaldoCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblSaldoCliente.Location = New System.Drawing.Point(736, 188)
        Me.lblSaldoCliente.MaximumSize = New System.Drawing.Size(80, 18)
        Me.lblSaldoCliente.MinimumSize = New System.Drawing.Size(80, 18)
        Me.lblSaldoCliente.Name = "lblSaldoCliente"
        Me.lblSaldoCliente.Size = New System.Drawing.Size(80, 18)
        Me.lblSaldoCliente.TabIndex = 22
        Me.lblSaldoCliente.Text = "0,00"
        '
        'lblTroco
        '
        Me.lblTroco.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTroco.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.lblTroco.Appearance.Options.UseFont = True
        Me.lblTroco.Appearance.Options.UseForeColor = True
        Me.lblTroco.Appearance.Options.UseTextOptions = True
        Me.lblTroco.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTroco.Location = New System.Drawing.Point(804, 703)
        Me.lblTroco.Name = "lblTroco"
        Me.lblTroco.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblTroco.Size = New System.Drawing.Size(187, 31)
        Me.lblTroco.TabIndex = 19
        Me.lblTroco.Text = "0,00"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.Location = New System.Drawing.Point(789, 607)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblTotal.Size = New System.Drawing.Size(202, 65)
        Me.lblTotal.TabIndex = 17
        Me.lblTotal.Text = "0,00"
        '
        'lblServico
        '
        Me.lblServico.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServico.Appearance.Options.UseFont = True
        Me.lblServico.Appearance.Options.UseTextOptions = True
        Me.lblServico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblServico.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblServico.Location = New System.Drawing.Point(876, 540)
        Me.lblServico.Name = "lblServico"
        Me.lblServico.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblServico.Size = New System.Drawing.Size(115, 31)
        Me.lblServico.TabIndex = 16
        Me.lblServico.Text = "0,00"
        '
        'lblAcrescimo
        '
        Me.lblAcrescimo.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcrescimo.Appearance.Options.UseFont = True
        Me.lblAcrescimo.Appearance.Options.UseTextOptions = True
        Me.lblAcrescimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAcrescimo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAcrescimo.Location = New System.Drawing.Point(842, 509)
        Me.lblAcrescimo.Name = "lblAcrescimo"
        Me.lblAcrescimo.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblAcrescimo.Size = New System.Drawing.Size(149, 31)
        Me.lblAcrescimo.TabIndex = 15
        Me.lblAcrescimo.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.Appearance.Options.UseFont = True
        Me.lblDesconto.Appearance.Options.UseTextOptions = True
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDesconto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDesconto.Location = New System.Drawing.Point(842, 478)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblDesconto.Size = New System.Drawing.Size(149, 31)
        Me.lblDesconto.TabIndex = 14
        Me.lblDesconto.Text = "0,00"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Appearance.Options.UseFont = True
        Me.lblSubTotal.Appearance.Options.UseTextOptions = True
        Me.lblSubTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSubTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSubTotal.Location = New System.Drawing.Point(842, 447)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblSubTotal.Size = New System.Drawing.Size(149, 31)
        Me.lblSubTotal.TabIndex = 13
        Me.lblSubTotal.Text = "0,00"
        '
        'pcTeclado
        '
        Me.pcTeclado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcTeclado.Appearance.Options.UseBackColor = True
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.ContentImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.pcTeclado.Location = New System.Drawing.Point(737, 213)
        Me.pcTeclado.Margin = New System.Windows.Forms.Padding(0)
        Me.pcTeclado.MaximumSize = New System.Drawing.Size(228, 204)
        Me.pcTeclado.MinimumSize = New System.Drawing.Size(228, 204)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(228, 204)
        Me.pcTeclado.TabIndex = 12
        '
        'grdControlLancadas
        '
        Me.grdControlLancadas.Location = New System.Drawing.Point(300, 724)
        Me.grdControlLancadas.MainView = Me.tvLancadas
        Me.grdControlLancadas.Name = "grdControlLancadas"
        Me.grdControlLancadas.Size = New System.Drawing.Size(411, 15)
        Me.grdControlLancadas.TabIndex = 9
        Me.grdControlLancadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvLancadas})
        '
        'tvLancadas
        '
        Me.tvLancadas.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tvLancadas.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvLancadas.Appearance.ItemFocused.BackColor = System.Drawing.Color.White
        Me.tvLancadas.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvLancadas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tvLancadas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.idForma, Me.descricaoForma, Me.valor, Me.btnExcluir, Me.nome_cliente, Me.ColunaTipo})
        Me.tvLancadas.ContextButtonOptions.AnimationType = DevExpress.Utils.ContextAnimationType.OutAnimation
        ContextButton1.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Far
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Left
        ContextButton1.Id = New System.Guid("24166182-dafd-4f4e-827e-e0bbb9f95d86")
        ContextButton1.ImageOptions.HoverImage = CType(resources.GetObject("resource.HoverImage"), System.Drawing.Image)
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "btnExcluir"
        Me.tvLancadas.ContextButtons.Add(ContextButton1)
        Me.tvLancadas.FocusBorderColor = System.Drawing.Color.Transparent
        Me.tvLancadas.GridControl = Me.grdControlLancadas
        Me.tvLancadas.Name = "tvLancadas"
        Me.tvLancadas.OptionsTiles.ColumnCount = 1
        Me.tvLancadas.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(0, 8, 12, 8)
        Me.tvLancadas.OptionsTiles.IndentBetweenGroups = 0
        Me.tvLancadas.OptionsTiles.IndentBetweenItems = 3
        Me.tvLancadas.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Never
        Me.tvLancadas.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvLancadas.OptionsTiles.ItemSize = New System.Drawing.Size(350, 50)
        Me.tvLancadas.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvLancadas.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvLancadas.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvLancadas.OptionsTiles.RowCount = 0
        Me.tvLancadas.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TableColumnDefinition3.Length.Value = 21.0R
        TableColumnDefinition4.Length.Value = 194.0R
        TableColumnDefinition5.Length.Value = 79.0R
        TableColumnDefinition5.PaddingRight = 7
        TableColumnDefinition6.Length.Value = 56.0R
        Me.tvLancadas.TileColumns.Add(TableColumnDefinition3)
        Me.tvLancadas.TileColumns.Add(TableColumnDefinition4)
        Me.tvLancadas.TileColumns.Add(TableColumnDefinition5)
        Me.tvLancadas.TileColumns.Add(TableColumnDefinition6)
        TableRowDefinition2.Length.Value = 24.0R
        TableRowDefinition3.Length.Value = 25.0R
        Me.tvLancadas.TileRows.Add(TableRowDefinition2)
        Me.tvLancadas.TileRows.Add(TableRowDefinition3)
        Me.tvLancadas.TileRows.Add(TableRowDefinition4)
        TableSpan1.ColumnIndex = 3
        TableSpan1.RowSpan = 2
        TableSpan2.RowSpan = 3
        TableSpan3.ColumnIndex = 1
        TableSpan3.RowSpan = 2
        TableSpan4.ColumnIndex = 1
        TableSpan4.ColumnSpan = 3
        TableSpan4.RowIndex = 2
        Me.tvLancadas.TileSpans.Add(TableSpan1)
        Me.tvLancadas.TileSpans.Add(TableSpan2)
        Me.tvLancadas.TileSpans.Add(TableSpan3)
        Me.tvLancadas.TileSpans.Add(TableSpan4)
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.descricaoForma
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "descricaoForma"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Appearance.Selected.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        TileViewItemElement4.Appearance.Selected.Options.UseBackColor = True
        TileViewItemElement4.Column = Me.valor
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.Image = My.Resources.Resources.fundoTextBase202
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "valor"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement4.TextLocation = New System.Drawing.Point(0, 2)
        TileViewItemElement5.Column = Me.idForma
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "idForma"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.Column = Me.btnExcluir
        TileViewItemElement6.ColumnIndex = 3
        TileViewItemElement6.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement6.Text = "btnExcluir"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement7.Column = Me.nome_cliente
        TileViewItemElement7.ColumnIndex = 1
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.Text = "nome_cliente"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement8.ImageOptions.Image = My.Resources.Resources.BarraVermelha
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement8.Text = "btnExcluir"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.TextVisible = False
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement9.Text = "descricaoForma"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.TextVisible = False
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement10.Column = Me.ColunaTipo
        TileViewItemElement10.ColumnIndex = 2
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement10.Text = "ColunaTipo"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement10.TextLocation = New System.Drawing.Point(0, -2)
        TileViewItemElement11.Appearance.Normal.BackColor = System.Drawing.Color.Gainsboro
        TileViewItemElement11.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement11.ColumnIndex = 1
        TileViewItemElement11.Height = 1
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement11.RowIndex = 2
        TileViewItemElement11.Text = "element1"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement11.Width = 345
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement3)
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement4)
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement5)
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement6)
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement7)
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement8)
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement9)
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement10)
        Me.tvLancadas.TileTemplate.Add(TileViewItemElement11)
        '
        'lblRecebimento
        '
        Me.lblRecebimento.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecebimento.Appearance.Options.UseFont = True
        Me.lblRecebimento.Appearance.Options.UseTextOptions = True
        Me.lblRecebimento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRecebimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRecebimento.Location = New System.Drawing.Point(876, 672)
        Me.lblRecebimento.Name = "lblRecebimento"
        Me.lblRecebimento.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblRecebimento.Size = New System.Drawing.Size(115, 31)
        Me.lblRecebimento.TabIndex = 18
        Me.lblRecebimento.Text = "0,00"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.txtVoucherFidelidade)
        Me.Panel1.Location = New System.Drawing.Point(741, 118)
        Me.Panel1.MaximumSize = New System.Drawing.Size(300, 50)
        Me.Panel1.MinimumSize = New System.Drawing.Size(0, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(210, 50)
        Me.Panel1.TabIndex = 34
        '
        'txtVoucherFidelidade
        '
        Me.txtVoucherFidelidade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVoucherFidelidade.Location = New System.Drawing.Point(6, 8)
        Me.txtVoucherFidelidade.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtVoucherFidelidade.Name = "txtVoucherFidelidade"
        CType(Me.txtVoucherFidelidade.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.txtVoucherFidelidade.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.txtVoucherFidelidade.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.txtVoucherFidelidade.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.txtVoucherFidelidade.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        CType(Me.txtVoucherFidelidade.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseBackColor = True
        CType(Me.txtVoucherFidelidade.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtVoucherFidelidade.Size = New System.Drawing.Size(197, 36)
        Me.txtVoucherFidelidade.TabIndex = 8
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSubTotal, Me.lciDesconto, Me.lciAcrescimo, Me.lciServicoTaxa, Me.lciTotal, Me.lciRecebimento, Me.lciTroco, Me.lciMesa, Me.lciGridMesas, Me.lciNumeroPedido, Me.lciCelularBalcao, Me.lciCpf, Me.lciFormasRecebimentoCadastradas, Me.lciDddBalcao, Me.lciValor, Me.lciSaldoCliente, Me.lciLimiteCliente, Me.lciTeclado, Me.lciFormasLancadas, Me.lciNomeBalcao, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.lciBtnGravaPenduraCortesia, Me.lciIdentificacao, Me.lciProcuraCliente, Me.LayoutControlItem1, Me.LayoutControlItem8, Me.EmptySpaceItem1, Me.LayoutControlItem10, Me.lciNumeroPessoas, Me.lciPosicao, Me.lciBtnIdentificacaoCliente, Me.lciVoucherFidelidade, Me.lciLabelEstacionamento})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.OptionsItemText.TextToControlDistance = 0
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 0, 5, 5)
        Me.lcGrpBase.Size = New System.Drawing.Size(991, 739)
        Me.lcGrpBase.TextVisible = False
        '
        'lciSubTotal
        '
        Me.lciSubTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSubTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciSubTotal.Control = Me.lblSubTotal
        Me.lciSubTotal.Location = New System.Drawing.Point(706, 442)
        Me.lciSubTotal.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciSubTotal.MinSize = New System.Drawing.Size(178, 31)
        Me.lciSubTotal.Name = "lciSubTotal"
        Me.lciSubTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciSubTotal.Size = New System.Drawing.Size(280, 31)
        Me.lciSubTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubTotal.Spacing = New DevExpress.XtraLayout.Utils.Padding(15, 0, 0, 0)
        Me.lciSubTotal.Text = "   SubTotal"
        Me.lciSubTotal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSubTotal.TextSize = New System.Drawing.Size(116, 23)
        Me.lciSubTotal.TextToControlDistance = 0
        Me.lciSubTotal.TrimClientAreaToControl = False
        '
        'lciDesconto
        '
        Me.lciDesconto.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDesconto.AppearanceItemCaption.Options.UseFont = True
        Me.lciDesconto.Control = Me.lblDesconto
        Me.lciDesconto.Location = New System.Drawing.Point(706, 473)
        Me.lciDesconto.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciDesconto.MinSize = New System.Drawing.Size(167, 31)
        Me.lciDesconto.Name = "lciDesconto"
        Me.lciDesconto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciDesconto.Size = New System.Drawing.Size(280, 31)
        Me.lciDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDesconto.Spacing = New DevExpress.XtraLayout.Utils.Padding(15, 0, 0, 0)
        Me.lciDesconto.Text = "   Desconto"
        Me.lciDesconto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciDesconto.TextSize = New System.Drawing.Size(116, 23)
        Me.lciDesconto.TextToControlDistance = 0
        Me.lciDesconto.TrimClientAreaToControl = False
        '
        'lciAcrescimo
        '
        Me.lciAcrescimo.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciAcrescimo.AppearanceItemCaption.Options.UseFont = True
        Me.lciAcrescimo.Control = Me.lblAcrescimo
        Me.lciAcrescimo.Location = New System.Drawing.Point(706, 504)
        Me.lciAcrescimo.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciAcrescimo.MinSize = New System.Drawing.Size(167, 31)
        Me.lciAcrescimo.Name = "lciAcrescimo"
        Me.lciAcrescimo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciAcrescimo.Size = New System.Drawing.Size(280, 31)
        Me.lciAcrescimo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAcrescimo.Spacing = New DevExpress.XtraLayout.Utils.Padding(15, 0, 0, 0)
        Me.lciAcrescimo.Text = "   Acréscimo"
        Me.lciAcrescimo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciAcrescimo.TextSize = New System.Drawing.Size(116, 23)
        Me.lciAcrescimo.TextToControlDistance = 0
        Me.lciAcrescimo.TrimClientAreaToControl = False
        '
        'lciServicoTaxa
        '
        Me.lciServicoTaxa.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciServicoTaxa.AppearanceItemCaption.Options.UseFont = True
        Me.lciServicoTaxa.Control = Me.lblServico
        Me.lciServicoTaxa.Location = New System.Drawing.Point(706, 535)
        Me.lciServicoTaxa.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciServicoTaxa.MinSize = New System.Drawing.Size(167, 31)
        Me.lciServicoTaxa.Name = "lciServicoTaxa"
        Me.lciServicoTaxa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciServicoTaxa.Size = New System.Drawing.Size(280, 31)
        Me.lciServicoTaxa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciServicoTaxa.Spacing = New DevExpress.XtraLayout.Utils.Padding(15, 0, 0, 0)
        Me.lciServicoTaxa.Text = "   Serviço/Taxa"
        Me.lciServicoTaxa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciServicoTaxa.TextSize = New System.Drawing.Size(150, 23)
        Me.lciServicoTaxa.TextToControlDistance = 0
        Me.lciServicoTaxa.TrimClientAreaToControl = False
        '
        'lciTotal
        '
        Me.lciTotal.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lciTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotal.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lciTotal.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotal.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.Location = New System.Drawing.Point(706, 602)
        Me.lciTotal.MaxSize = New System.Drawing.Size(0, 65)
        Me.lciTotal.MinSize = New System.Drawing.Size(186, 65)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTotal.Size = New System.Drawing.Size(280, 65)
        Me.lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotal.Text = "      Total"
        Me.lciTotal.TextSize = New System.Drawing.Size(78, 25)
        '
        'lciRecebimento
        '
        Me.lciRecebimento.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRecebimento.AppearanceItemCaption.Options.UseFont = True
        Me.lciRecebimento.Control = Me.lblRecebimento
        Me.lciRecebimento.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciRecebimento.Location = New System.Drawing.Point(706, 667)
        Me.lciRecebimento.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciRecebimento.MinSize = New System.Drawing.Size(167, 31)
        Me.lciRecebimento.Name = "lciRecebimento"
        Me.lciRecebimento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciRecebimento.Size = New System.Drawing.Size(280, 31)
        Me.lciRecebimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRecebimento.Spacing = New DevExpress.XtraLayout.Utils.Padding(15, 0, 0, 0)
        Me.lciRecebimento.Text = "   Recebimento"
        Me.lciRecebimento.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciRecebimento.TextSize = New System.Drawing.Size(150, 23)
        Me.lciRecebimento.TextToControlDistance = 0
        '
        'lciTroco
        '
        Me.lciTroco.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTroco.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.lciTroco.AppearanceItemCaption.Options.UseFont = True
        Me.lciTroco.AppearanceItemCaption.Options.UseForeColor = True
    End Sub

End Class
