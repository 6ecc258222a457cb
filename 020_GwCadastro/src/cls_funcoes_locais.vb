' Shows one shared progress form inside a caller's window and takes it down again. BarraStatus
' creates form_barra_progresso on demand and updates it on each call. BarraFechar hides it and
' drops the reference, so the next BarraStatus starts with a fresh form.
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.LookAndFeel
Imports GwEnum.Enuns
Imports System.Data.SqlClient
Public Class cls_funcoes_locais

    ''' <summary>
    ''' Centres the bar horizontally, with its top at half the caller's height: a caller 800 wide
    ''' and 600 high with a 300-wide bar gives (250, 300). DoEvents lets the bar repaint during a
    ''' busy loop; on error the bar is closed first.
    ''' </summary>
    Public Sub BarraStatus(ByVal formChamada As Form, ByVal valorAtual As Integer, ByVal valorMaximo As Integer, ByVal textoStatus As String)
        Try
            If IsNothing(form_barra_progresso) Then form_barra_progresso = New frm_barra_progresso()
            If IsNothing(formChamada) Then Exit Sub
            form_barra_progresso.prbBarra.Properties.Maximum = valorMaximo
            form_barra_progresso.prbBarra.EditValue = valorAtual
            form_barra_progresso.lblTexto.Text = textoStatus
            SetParent(form_barra_progresso.Handle, formChamada.Handle)
            form_barra_progresso.Location = New Point(CInt(formChamada.Width / 2 - form_barra_progresso.Width / 2), CInt(formChamada.Height / 2))
            form_barra_progresso.Show()
            Application.DoEvents()
        Catch ex As Exception
            Call BarraFechar()
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub BarraFechar()
        Try
            If Not IsNothing(form_barra_progresso) Then form_barra_progresso.Hide()
            form_barra_progresso = Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
