<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pizza_obrigatorio_touch
    Inherits DevExpress.XtraEditors.XtraForm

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

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnBaixo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCima = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCima = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBaixo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBaixo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnBaixo)
        Me.lcBase.Controls.Add(Me.btnCima)
        Me.lcBase.Controls.Add(Me.grdControlProdutos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 451, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1008, 730)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnBaixo
        '
        Me.btnBaixo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBaixo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBaixo.ImageOptions.Image = My.Resources.Resources.btn_scroll_down30x30
        Me.btnBaixo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBaixo.Location = New System.Drawing.Point(946, 76)
        Me.btnBaixo.Name = "btnBaixo"
        Me.btnBaixo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnBaixo.Size = New System.Drawing.Size(60, 50)
        Me.btnBaixo.TabIndex = 6
        '
        'btnCima
        '
        Me.btnCima.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCima.ImageOptions.Image = My.Resources.Resources.btn_scroll_up30x30
        Me.btnCima.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCima.Location = New System.Drawing.Point(946, 22)
        Me.btnCima.Name = "btnCima"
        Me.btnCima.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCima.Size = New System.Drawing.Size(60, 50)
        Me.btnCima.TabIndex = 5
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(2, 2)
        Me.grdControlProdutos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.grdControlProdutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(912, 726)
        Me.grdControlProdutos.TabIndex = 4
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.grdViewProdutos.Appearance.Empty.Options.UseBackColor = True
        Me.grdViewProdutos.Appearance.GroupPanel.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewProdutos.Appearance.GroupRow.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.GroupRow.ForeColor = System.Drawing.Color.White
        Me.grdViewProdutos.Appearance.GroupRow.Options.UseFont = True
        Me.grdViewProdutos.Appearance.GroupRow.Options.UseForeColor = True
        Me.grdViewProdutos.Appearance.Row.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutos.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        Me.grdViewProdutos.OptionsView.ShowColumnHeaders = False
        Me.grdViewProdutos.OptionsView.ShowDetailButtons = False
        Me.grdViewProdutos.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.grdViewProdutos.OptionsView.ShowGroupPanel = False
        Me.grdViewProdutos.OptionsView.ShowIndicator = False
        Me.grdViewProdutos.PaintStyleName = "Web"
        Me.grdViewProdutos.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciBtnCima, Me.lciBtnBaixo, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 730)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlProdutos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 30, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(944, 730)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciBtnCima
        '
        Me.lciBtnCima.Control = Me.btnCima
        Me.lciBtnCima.Location = New System.Drawing.Point(944, 20)
        Me.lciBtnCima.MaxSize = New System.Drawing.Size(64, 54)
        Me.lciBtnCima.MinSize = New System.Drawing.Size(64, 54)
        Me.lciBtnCima.Name = "lciBtnCima"
        Me.lciBtnCima.Size = New System.Drawing.Size(64, 54)
        Me.lciBtnCima.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCima.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCima.TextVisible = False
        '
        'lciBtnBaixo
        '
        Me.lciBtnBaixo.Control = Me.btnBaixo
        Me.lciBtnBaixo.Location = New System.Drawing.Point(944, 74)
        Me.lciBtnBaixo.MaxSize = New System.Drawing.Size(64, 54)
        Me.lciBtnBaixo.MinSize = New System.Drawing.Size(64, 54)
        Me.lciBtnBaixo.Name = "lciBtnBaixo"
        Me.lciBtnBaixo.Size = New System.Drawing.Size(64, 54)
        Me.lciBtnBaixo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBaixo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBaixo.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(944, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(60, 20)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(60, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(64, 20)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(944, 128)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(64, 602)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'frm_pizza_obrigatorio_touch
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pizza_obrigatorio_touch"
        Me.ShowInTaskbar = False
        Me.Text = "Pizza Obrigatório"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBaixo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents btnBaixo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnCima As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnBaixo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
