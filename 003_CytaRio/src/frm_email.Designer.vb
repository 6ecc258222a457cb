' The designer part of frm_email (not in the tree): the message fields, the attachment grid and the account settings
' that frm_email.vb uses, in a ribbon form with two tabs (E-mail, Configuração).
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_email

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RichEditBarController1 = New DevExpress.XtraRichEdit.UI.RichEditBarController()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnEnviar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtDestinatario = New DevExpress.XtraEditors.TextEdit()
        Me.txtCopia = New DevExpress.XtraEditors.TextEdit()
        Me.txtAssunto = New DevExpress.XtraEditors.TextEdit()
        Me.txtCorpoEmail = New DevExpress.XtraRichEdit.RichEditControl()
        Me.grdControlAnexo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewAnexo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtConfigEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfigSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfigSmtp = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfigPortaSmtp = New DevExpress.XtraEditors.TextEdit()
        Me.chkAutenticacao = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGeral = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lcgEmail = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDestinatario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAssunto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCorpo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAnexos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciConfigEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfigSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfigSmtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfigPortaSmtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfigAutenticacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlAnexo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAnexo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnEnviar, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(800, 93)
        '
        'btnEnviar
        '
        Me.btnEnviar.Caption = "Enviar (F5)"
        Me.btnEnviar.Id = 1
        Me.btnEnviar.Name = "btnEnviar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Id = 2
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "E-mail"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEnviar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtDestinatario)
        Me.LayoutControl1.Controls.Add(Me.txtCopia)
        Me.LayoutControl1.Controls.Add(Me.txtAssunto)
        Me.LayoutControl1.Controls.Add(Me.txtCorpoEmail)
        Me.LayoutControl1.Controls.Add(Me.grdControlAnexo)
        Me.LayoutControl1.Controls.Add(Me.txtConfigEmail)
        Me.LayoutControl1.Controls.Add(Me.txtConfigSenha)
        Me.LayoutControl1.Controls.Add(Me.txtConfigSmtp)
        Me.LayoutControl1.Controls.Add(Me.txtConfigPortaSmtp)
        Me.LayoutControl1.Controls.Add(Me.chkAutenticacao)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(800, 507)
        Me.LayoutControl1.TabIndex = 0
        '
        'txtDestinatario, txtCopia, txtAssunto, txtCorpoEmail
        '
        Me.txtDestinatario.Name = "txtDestinatario"
        Me.txtDestinatario.Size = New System.Drawing.Size(700, 20)
        Me.txtDestinatario.TabIndex = 0
        Me.txtCopia.Name = "txtCopia"
        Me.txtCopia.Size = New System.Drawing.Size(700, 20)
        Me.txtCopia.TabIndex = 1
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Size = New System.Drawing.Size(700, 20)
        Me.txtAssunto.TabIndex = 2
        Me.txtCorpoEmail.Name = "txtCorpoEmail"
        Me.txtCorpoEmail.Size = New System.Drawing.Size(700, 220)
        Me.txtCorpoEmail.TabIndex = 3
        '
        'grdControlAnexo
        '
        Me.grdControlAnexo.MainView = Me.grdViewAnexo
        Me.grdControlAnexo.MenuManager = Me.RibbonControl1
        Me.grdControlAnexo.Name = "grdControlAnexo"
        Me.grdControlAnexo.Size = New System.Drawing.Size(700, 120)
        Me.grdControlAnexo.TabIndex = 4
        Me.grdControlAnexo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAnexo})
        Me.grdViewAnexo.GridControl = Me.grdControlAnexo
        Me.grdViewAnexo.Name = "grdViewAnexo"
        Me.grdViewAnexo.OptionsView.ShowGroupPanel = False
        '
        'txtConfigEmail, txtConfigSenha, txtConfigSmtp, txtConfigPortaSmtp, chkAutenticacao, btnSalvar
        '
        Me.txtConfigEmail.Name = "txtConfigEmail"
        Me.txtConfigEmail.TabIndex = 5
        Me.txtConfigSenha.Name = "txtConfigSenha"
        Me.txtConfigSenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfigSenha.TabIndex = 6
        Me.txtConfigSmtp.Name = "txtConfigSmtp"
        Me.txtConfigSmtp.TabIndex = 7
        Me.txtConfigPortaSmtp.Name = "txtConfigPortaSmtp"
        Me.txtConfigPortaSmtp.TabIndex = 8
        Me.chkAutenticacao.Name = "chkAutenticacao"
        Me.chkAutenticacao.Properties.Caption = "Requer autenticação"
        Me.chkAutenticacao.TabIndex = 9
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TabIndex = 10
        '
        'LayoutControlGroup1, tabGeral and its pages
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabGeral})
        Me.LayoutControlGroup1.Name = "Root"
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.SelectedTabPage = Me.lcgEmail
        Me.tabGeral.SelectedTabPageIndex = 0
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgEmail, Me.LayoutControlGroup2})
        Me.lcgEmail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDestinatario, Me.lciCopia, Me.lciAssunto, Me.lciCorpo, Me.lciAnexos})
        Me.lcgEmail.Name = "lcgEmail"
        Me.lcgEmail.Text = "E-mail"
        Me.lciDestinatario.Control = Me.txtDestinatario
        Me.lciDestinatario.Name = "lciDestinatario"
        Me.lciDestinatario.Text = "Para"
        Me.lciCopia.Control = Me.txtCopia
        Me.lciCopia.Name = "lciCopia"
        Me.lciCopia.Text = "Cópia"
        Me.lciAssunto.Control = Me.txtAssunto
        Me.lciAssunto.Name = "lciAssunto"
        Me.lciAssunto.Text = "Assunto"
        Me.lciCorpo.Control = Me.txtCorpoEmail
        Me.lciCorpo.Name = "lciCorpo"
        Me.lciCorpo.Text = "Mensagem"
        Me.lciAnexos.Control = Me.grdControlAnexo
        Me.lciAnexos.Name = "lciAnexos"
        Me.lciAnexos.Text = "Anexos"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciConfigEmail, Me.lciConfigSenha, Me.lciConfigSmtp, Me.lciConfigPortaSmtp, Me.lciConfigAutenticacao, Me.LayoutControlItem1, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Text = "Configuração"
        Me.lciConfigEmail.Control = Me.txtConfigEmail
        Me.lciConfigEmail.Name = "lciConfigEmail"
        Me.lciConfigEmail.Text = "E-mail"
        Me.lciConfigSenha.Control = Me.txtConfigSenha
        Me.lciConfigSenha.Name = "lciConfigSenha"
        Me.lciConfigSenha.Text = "Senha"
        Me.lciConfigSmtp.Control = Me.txtConfigSmtp
        Me.lciConfigSmtp.Name = "lciConfigSmtp"
        Me.lciConfigSmtp.Text = "Servidor SMTP"
        Me.lciConfigPortaSmtp.Control = Me.txtConfigPortaSmtp
        Me.lciConfigPortaSmtp.Name = "lciConfigPortaSmtp"
        Me.lciConfigPortaSmtp.Text = "Porta"
        Me.lciConfigAutenticacao.Control = Me.chkAutenticacao
        Me.lciConfigAutenticacao.Name = "lciConfigAutenticacao"
        Me.lciConfigAutenticacao.TextVisible = False
        Me.LayoutControlItem1.Control = Me.btnSalvar
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.TextVisible = False
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        '
        'frm_email
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_email"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E-mail"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlAnexo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAnexo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtDestinatario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCopia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAssunto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCorpoEmail As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents grdControlAnexo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewAnexo As DevExpress.XtraGrid.Views.Grid.GridView
End Class
