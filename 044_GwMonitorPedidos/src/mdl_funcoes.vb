Imports GwCadastro.frm_produtos
Imports CytaRio
Imports System.Runtime.InteropServices

Module mdl_funcoes

    ''' <summary>
    ''' Win32 call that moves a window handle under a new parent window.
    ''' </summary>
    <DllImport("user32")>
    Public Function SetParent(ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    End Function


    ''' <summary>
    ''' These forms are built when the module is first touched, so they already exist when Main
    ''' starts (form_empresa, which reads the licence, is made in Main).
    ''' </summary>
    Public form_barra As New frm_barra_progresso
    Public form_empresa As frm_empresa
    Public form_produto_bloqueio As New frm_produtos_bloqueia_desbloqueia
    Public form_teste As frm_teste_monitor
    Public form_monitor As frm_monitor_pedidos
    Public form_produtos_procura As GwCadastro.frm_pesquisa_produtos
    Public form_produtos_listagem As GwCadastro.frm_produtos_listagem_com_selecao

    Public form_pausar_loja_ifood_merchant2 As frm_pausar_loja_ifood_merchant2
    Public form_cancelar_pedido_ifood_merchant2 As frm_cancelar_pedido_ifood_merchant2

    Public funcoesLocais As New cls_funcoes_locais
    Private utilitariosErro As CytaRio.Funcoes
    Public comInternet As Boolean = True

    Public textoErroSistema As String = ""

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for dialogs, the clipboard and COM controls.
    ''' </summary>
    <STAThread()>
    Sub Main()
        Dim currentProcess As Process = Process.GetCurrentProcess
        ' A process with the same name but a different Id counts as a running copy. Matching is by
        ' process name only.
        Dim isRunning As Boolean = Process.GetProcessesByName(currentProcess.ProcessName).Any(Function(P) P.Id <> currentProcess.Id)
        ' End exits before any window is created, so the copy already running keeps the monitor.
        If isRunning Then End
        Try
            ' The company form and the monitor build GwDllMonitorPedido's functions, which read the licence file when they are
            ' made, and refuse without it.
            form_empresa = New frm_empresa
            form_monitor = New frm_monitor_pedidos
            Application.Run(form_monitor)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub GravaErro(errorSistema As Exception)
        Try

            utilitariosErro = New CytaRio.Funcoes
            textoErroSistema = "Inicio===========================" & Constants.vbNewLine
            textoErroSistema = textoErroSistema & Date.Now & vbNewLine & errorSistema.Message & vbNewLine & errorSistema.StackTrace & vbNewLine
            textoErroSistema = textoErroSistema & "Final===========================" & vbNewLine
            utilitariosErro.GravaErroGeral(errorSistema, ModuloSistema.GwMonitorPedidos, False)
        Catch ex As Exception
            ' If logging itself throws, the message is shown instead so the failure is not silent.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub


End Module
