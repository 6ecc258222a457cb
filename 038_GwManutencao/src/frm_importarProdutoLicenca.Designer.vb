<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_importarProdutoLicenca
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique com o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_importarProdutoLicenca))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_Fechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.labelChaveloja = New DevExpress.XtraEditors.LabelControl()
        Me.txtChaveLoja = New DevExpress.XtraEditors.TextEdit()
        Me.label = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PrbAguarde = New DevExpress.XtraWaitForm.ProgressPanel()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChaveLoja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowKeyTips = False
        Me.RibbonControl1.AllowMdiChildButtons = False
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.AllowTrimPageText = False
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnSave, Me.btn_Fechar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(731, 95)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'btnSave
        '
        Me.btnSave.Caption = "Importar"
        Me.btnSave.Id = 1
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.LargeImage = CType(resources.GetObject("btnSave.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSave.Name = "btnSave"
        '
        'btn_Fechar
        '
        Me.btn_Fechar.Caption = "Fechar"
        Me.btn_Fechar.Id = 2
        Me.btn_Fechar.ImageOptions.Image = CType(resources.GetObject("btn_Fechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Fechar.ImageOptions.LargeImage = CType(resources.GetObject("btn_Fechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_Fechar.Name = "btn_Fechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSave)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btn_Fechar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "RibbonPage3"
        '
        'labelChaveloja
        '
        Me.labelChaveloja.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelChaveloja.Appearance.Options.UseFont = True
        Me.labelChaveloja.Location = New System.Drawing.Point(12, 100)
        Me.labelChaveloja.Name = "labelChaveloja"
        Me.labelChaveloja.Size = New System.Drawing.Size(119, 19)
        Me.labelChaveloja.TabIndex = 5
        Me.labelChaveloja.Text = "CHAVE CLIENTE"
        '
        'txtChaveLoja
        '
        Me.txtChaveLoja.Location = New System.Drawing.Point(137, 97)
        Me.txtChaveLoja.MenuManager = Me.RibbonControl1
        Me.txtChaveLoja.Name = "txtChaveLoja"
        Me.txtChaveLoja.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChaveLoja.Properties.Appearance.Options.UseFont = True
        Me.txtChaveLoja.Size = New System.Drawing.Size(154, 26)
        Me.txtChaveLoja.TabIndex = 6
        '
        'label
        '
        Me.label.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label.Appearance.Options.UseFont = True
        Me.label.Location = New System.Drawing.Point(12, 140)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(67, 19)
        Me.label.TabIndex = 7
        Me.label.Text = "Atenção"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(714, 14)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "1 - Para importar os produtos é necessário fazer exportação para nosso provedor p" &
    "elo GUARDIÃO Cadastro/Produtos/Exportação."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 193)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(583, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "2 - Caso o estabelecimento utilize um servidor administrativo, feche o GerenciadorW" &
    "eb no servido da loja."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 220)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(561, 14)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "3 - Apôs fazer exportação, insira a CHAVE CLIENTE que exportou os produtos e clique" &
    " no IMPORTAR ."
        '
        'PrbAguarde
        '
        Me.PrbAguarde.Appearance.BackColor = System.Drawing.Color.Lavender
        Me.PrbAguarde.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrbAguarde.Appearance.ForeColor = System.Drawing.Color.White
        Me.PrbAguarde.Appearance.Options.UseBackColor = True
        Me.PrbAguarde.Appearance.Options.UseFont = True
        Me.PrbAguarde.Appearance.Options.UseForeColor = True
        Me.PrbAguarde.BarAnimationElementThickness = 2
        Me.PrbAguarde.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PrbAguarde.Location = New System.Drawing.Point(209, 129)
        Me.PrbAguarde.Name = "PrbAguarde"
        Me.PrbAguarde.Size = New System.Drawing.Size(321, 66)
        Me.PrbAguarde.TabIndex = 14
        Me.PrbAguarde.Text = "Aguarde"
        Me.PrbAguarde.Visible = False
        '
        'frm_importarProdutoLicenca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(731, 330)
        Me.ControlBox = False
        Me.Controls.Add(Me.PrbAguarde)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.label)
        Me.Controls.Add(Me.txtChaveLoja)
        Me.Controls.Add(Me.labelChaveloja)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frm_importarProdutoLicenca"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importação Produtos Licença"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChaveLoja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn_Fechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents labelChaveloja As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtChaveLoja As DevExpress.XtraEditors.TextEdit
    Friend WithEvents label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Private WithEvents PrbAguarde As DevExpress.XtraWaitForm.ProgressPanel
End Class
