' Declares part of the frm_cupons_emitidos DevExpress form, marked as designer-generated: on
' disposal it frees the designer's component container before the base form, and it holds a layout
' item and two fields typed from GwFintech and TorvaBex.
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports GwCadastro
Imports GwContoles
Imports MireVel
Imports GwDllImpressor
Imports GwEnum
Imports GwFiscal
Imports GwFormControles
Imports GwUtil
Imports System.Data.SqlClient
Imports GwDllNFC
Imports GwFidelidadeDll
Imports TorvaBex
Imports CytaRio
Imports GwValetDLL
Imports GwFintech
Imports GwEstoque

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cupons_emitidos
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if freeing the components throws.
        Try
            ' Components are freed only on an explicit Dispose, not during finalization, and only
            ' when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim fields in a class are Private and stay Nothing until assigned.
    ''' </summary>
    Dim fintechs As GwFintech.FintechOperacoes.Funcoes
    Dim vendasPos As TorvaBex.Vendas
End Class
