' Declares the form's DevExpress editors, button and layout items as WithEvents fields, and on
' disposal releases the component container before the base form cleans up.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_impressora_configuracao_boqueta
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents chkAtivarCopia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChkAtivarCopia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnSalvar1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboColunas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposes the container only on an explicit Dispose call, and skips it when no
            ' components were ever added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its resources even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
