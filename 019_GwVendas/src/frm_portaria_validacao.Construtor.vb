' Builds the form in a fixed order: designer controls, then the grid, then text alignment, then
' the two helper forms are reused or created, and finally the performance call on the whole form.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports Newtonsoft.Json
Imports DevExpress.Utils
Imports TorvaBex
Imports GwCadastro
Imports DevExpress.XtraScheduler
Imports GwContoles
Imports DevExpress.XtraGrid.Views.Base
Imports MireVel
Imports GwUtil
Imports CytaRio
Imports GwEnum
Imports DevExpress.XtraEditors

Partial Public Class frm_portaria_validacao
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the designer-created controls already exist.
        CriaGrid()

        gwTxtMesa.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center

        ' Created only when not already set, so an existing instance is kept rather than replaced.
        If IsNothing(form_procura_produtos) Then form_procura_produtos = New frm_pesquisa_produtos

        If IsNothing(form_motivo_cancelamento) Then form_motivo_cancelamento = New frm_motivo_cancelamento


        ' Runs last, after every control and helper form above is in place.
        configuracao.MelhoraPerfomance(CType(Me, DevExpress.XtraEditors.XtraForm))
    End Sub
    Dim fechamentoSistema As Boolean = False
End Class
