<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_observacao_montagem
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseBtn = New DevExpress.XtraLayout.LayoutControl()
        Me.btnExcluirObs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdicionarObservacao = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBtn = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnAdicionarObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnExcluirObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tcObs = New DevExpress.XtraEditors.TileControl()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnBaixo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCima = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCima = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBaixo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBaseBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseBtn.SuspendLayout()
        CType(Me.lcgBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluirObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBaixo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBaseBtn
        '
        Me.lcBaseBtn.AllowCustomization = False
        Me.lcBaseBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lcBaseBtn.Controls.Add(Me.btnExcluirObs)
        Me.lcBaseBtn.Controls.Add(Me.btnAdicionarObservacao)
        Me.lcBaseBtn.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseBtn.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBaseBtn.MaximumSize = New System.Drawing.Size(0, 60)
        Me.lcBaseBtn.MinimumSize = New System.Drawing.Size(0, 60)
        Me.lcBaseBtn.Name = "lcBaseBtn"
        Me.lcBaseBtn.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(901, 0, 650, 400))
        Me.lcBaseBtn.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseBtn.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseBtn.Root = Me.lcgBtn
        Me.lcBaseBtn.Size = New System.Drawing.Size(1024, 60)
        Me.lcBaseBtn.TabIndex = 0
        Me.lcBaseBtn.Text = "LayoutControl1"
        '
        'btnExcluirObs
        '
        Me.btnExcluirObs.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluirObs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluirObs.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.excluir_obs
        Me.btnExcluirObs.ImageOptions.ImageToTextIndent = 7
        Me.btnExcluirObs.Location = New System.Drawing.Point(163, 0)
        Me.btnExcluirObs.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcluirObs.Name = "btnExcluirObs"
        Me.btnExcluirObs.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnExcluirObs.Size = New System.Drawing.Size(160, 60)
        Me.btnExcluirObs.TabIndex = 5
        '
        'btnAdicionarObservacao
        '
        Me.btnAdicionarObservacao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAdicionarObservacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicionarObservacao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.adicionar_obs2
        Me.btnAdicionarObservacao.ImageOptions.ImageToTextIndent = 7
        Me.btnAdicionarObservacao.Location = New System.Drawing.Point(3, 0)
        Me.btnAdicionarObservacao.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdicionarObservacao.Name = "btnAdicionarObservacao"
        Me.btnAdicionarObservacao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAdicionarObservacao.Size = New System.Drawing.Size(160, 60)
        Me.btnAdicionarObservacao.TabIndex = 4
        '
        'lcgBtn
        '
        Me.lcgBtn.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBtn.GroupBordersVisible = False
        Me.lcgBtn.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.espacoEsquerdo, Me.EmptySpaceItem2, Me.lciBtnAdicionarObs, Me.lciBtnExcluirObs})
        Me.lcgBtn.Name = "Root"
        Me.lcgBtn.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBtn.Size = New System.Drawing.Size(1024, 60)
        Me.lcgBtn.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(3, 60)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(323, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(701, 60)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnAdicionarObs
        '
        Me.lciBtnAdicionarObs.Control = Me.btnAdicionarObservacao
        Me.lciBtnAdicionarObs.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnAdicionarObs.Location = New System.Drawing.Point(3, 0)
        Me.lciBtnAdicionarObs.MaxSize = New System.Drawing.Size(160, 60)
        Me.lciBtnAdicionarObs.MinSize = New System.Drawing.Size(160, 60)
        Me.lciBtnAdicionarObs.Name = "lciBtnAdicionarObs"
        Me.lciBtnAdicionarObs.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnAdicionarObs.Size = New System.Drawing.Size(160, 60)
        Me.lciBtnAdicionarObs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarObs.Tag = "btn"
        Me.lciBtnAdicionarObs.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAdicionarObs.TextVisible = False
        '
        'lciBtnExcluirObs
        '
        Me.lciBtnExcluirObs.Control = Me.btnExcluirObs
        Me.lciBtnExcluirObs.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnExcluirObs.Location = New System.Drawing.Point(163, 0)
        Me.lciBtnExcluirObs.MaxSize = New System.Drawing.Size(160, 60)
        Me.lciBtnExcluirObs.MinSize = New System.Drawing.Size(160, 60)
        Me.lciBtnExcluirObs.Name = "lciBtnExcluirObs"
        Me.lciBtnExcluirObs.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExcluirObs.Size = New System.Drawing.Size(160, 60)
        Me.lciBtnExcluirObs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnExcluirObs.Tag = "btn"
        Me.lciBtnExcluirObs.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExcluirObs.TextVisible = False
        '
        'tcObs
        '
        Me.tcObs.Location = New System.Drawing.Point(2, 2)
        Me.tcObs.Name = "tcObs"
        Me.tcObs.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tcObs.Size = New System.Drawing.Size(970, 146)
        Me.tcObs.TabIndex = 1
        Me.tcObs.Text = "TileControl1"
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnBaixo)
        Me.lcBase.Controls.Add(Me.btnCima)
        Me.lcBase.Controls.Add(Me.tcObs)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 60)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 0, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 150)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnBaixo
        '
        Me.btnBaixo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBaixo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBaixo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.btn_scroll_down30x30
        Me.btnBaixo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBaixo.ImageOptions.ImageToTextIndent = 7
        Me.btnBaixo.Location = New System.Drawing.Point(974, 80)
        Me.btnBaixo.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnBaixo.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnBaixo.Name = "btnBaixo"
        Me.btnBaixo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnBaixo.Size = New System.Drawing.Size(40, 40)
        Me.btnBaixo.TabIndex = 5
        '
        'btnCima
        '
        Me.btnCima.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCima.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.btn_scroll_up30x30
        Me.btnCima.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCima.ImageOptions.ImageToTextIndent = 7
        Me.btnCima.Location = New System.Drawing.Point(974, 25)
        Me.btnCima.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnCima.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnCima.Name = "btnCima"
        Me.btnCima.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCima.Size = New System.Drawing.Size(40, 40)
        Me.btnCima.TabIndex = 4
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciObservacao, Me.lciCima, Me.lciBaixo})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1024, 150)
        Me.lcgBase.TextVisible = False
        '
        'lciObservacao
        '
        Me.lciObservacao.Control = Me.tcObs
        Me.lciObservacao.Location = New System.Drawing.Point(0, 0)
        Me.lciObservacao.MinSize = New System.Drawing.Size(204, 24)
        Me.lciObservacao.Name = "lciObservacao"
        Me.lciObservacao.Size = New System.Drawing.Size(974, 150)
        Me.lciObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciObservacao.TextVisible = False
        '
        'lciCima
        '
        Me.lciCima.Control = Me.btnCima
        Me.lciCima.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciCima.FillControlToClientArea = False
        Me.lciCima.Location = New System.Drawing.Point(974, 0)
        Me.lciCima.MaxSize = New System.Drawing.Size(50, 70)
        Me.lciCima.MinSize = New System.Drawing.Size(50, 70)
        Me.lciCima.Name = "lciCima"
        Me.lciCima.Padding = New DevExpress.XtraLayout.Utils.Padding(-10, 0, 20, 0)
        Me.lciCima.Size = New System.Drawing.Size(50, 70)
        Me.lciCima.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCima.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCima.TextVisible = False
        '
        'lciBaixo
        '
        Me.lciBaixo.Control = Me.btnBaixo
        Me.lciBaixo.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciBaixo.FillControlToClientArea = False
        Me.lciBaixo.Location = New System.Drawing.Point(974, 70)
        Me.lciBaixo.MaxSize = New System.Drawing.Size(40, 40)
        Me.lciBaixo.MinSize = New System.Drawing.Size(40, 40)
        Me.lciBaixo.Name = "lciBaixo"
        Me.lciBaixo.Padding = New DevExpress.XtraLayout.Utils.Padding(-10, 0, 10, 0)
        Me.lciBaixo.Size = New System.Drawing.Size(50, 80)
        Me.lciBaixo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBaixo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBaixo.TextVisible = False
        '
        'frm_observacao_montagem
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 210)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseBtn)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.None
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_observacao_montagem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Observação"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBaseBtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseBtn.ResumeLayout(False)
        CType(Me.lcgBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAdicionarObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExcluirObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBaixo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBaseBtn As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBtn As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnAdicionarObservacao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnAdicionarObs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluirObs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnExcluirObs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tcObs As DevExpress.XtraEditors.TileControl
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciCima As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnBaixo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBaixo As DevExpress.XtraLayout.LayoutControlItem
End Class
