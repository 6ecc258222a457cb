' An on-screen alphanumeric keyboard form. ReceberCampo must be called first: it points the shared
' cls_funcoes_teclado helper at the target control and its parent, and sets the numeric-only and
' currency flags. After that, every key button's Click goes through one handler to
' EscreverEmTextEdit, which turns the pressed button into a helper call. The owning form given to
' the constructor is kept for VarrerControles.
Imports DevExpress.XtraEditors

Public Class frm_teclado_alfanumerico

    Dim funcoesTeclado As New cls_funcoes_teclado
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Owning form; when it is Nothing, VarrerControles returns Nothing.
    ''' </summary>
    Dim _formulario As Form

    Public Sub New(ByVal Formulario As Form)
        InitializeComponent()
        _formulario = Formulario
    End Sub

    ''' <summary>
    ''' Returns the same control on success; if any step throws, the error is logged and the
    ''' function ends without a value, so it returns Nothing.
    ''' </summary>
    Public Function ReceberCampo(ByVal Controle As Control, Optional ByVal ApenasNumeros As Boolean = False,
                                Optional ByVal CampoMoeda As Boolean = False, Optional ByVal CampoAcionaMetodo As Boolean = False)

        Try

            ' The returned control is not used here.
            VarrerControles()

            ' Com este Container, temos como saber qual é o formulario que está chamando o Teclado
            funcoesTeclado.container = Controle.Parent
            funcoesTeclado.Controle = Controle

            funcoesTeclado.ApenasNumeros = ApenasNumeros
            funcoesTeclado.CampoMoeda = CampoMoeda

            Return Controle

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PontoDeVenda, True)
        End Try
    End Function

    Private Sub EscreverEmTextEdit(ByVal tecla As SimpleButton)

        Try

            ' Every ordinary key sends its Tag, so each letter, digit or symbol button needs its
            ' Tag set to the text it types; Enter, BackSpace and Space are left out here and
            ' handled below.
            If Not tecla Is btnEnter And Not tecla Is btnBackSpace And Not tecla Is btnSpace Then
                funcoesTeclado.EscreverTextBox(tecla.Tag)
            End If

            If tecla Is btnSpace Then funcoesTeclado.EspacoTextBox()

            If tecla Is btnBackSpace Then funcoesTeclado.BackSpaceTextBox()

            If tecla Is btnEnter Then funcoesTeclado.Enter(False)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PontoDeVenda, True)
        End Try


    End Sub

    ''' <summary>
    ''' Starts from the owner form's ActiveControl; if that is a container control, it steps to the
    ''' container's own ActiveControl, so a focused panel yields the field inside it.
    ''' </summary>
    Public Function VarrerControles() As Control
        If IsNothing(_formulario) Then
            Return Nothing
        Else
            Dim ControleAtivo As Control = _formulario.ActiveControl
            Dim container As IContainerControl = TryCast(ControleAtivo, IContainerControl)
            While ControleAtivo IsNot Nothing AndAlso ControleAtivo Is container
                ControleAtivo = container.ActiveControl
            End While
            Return ControleAtivo
        End If
    End Function


    Private Sub btnEnter_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub btnVirgula_Click(sender As Object, e As EventArgs) Handles btnDominio.Click, btnSpace.Click, btnX.Click,
        btnW.Click, btnV.Click, btnU.Click, btnT.Click, btnS.Click, btnR.Click, btnQ.Click, btnP.Click, btnO.Click,
        btnN.Click, btnM.Click, btnL.Click, btnK.Click, btnJ.Click, btnI.Click, btnH.Click, btnG.Click, btnF.Click,
        btnE.Click, btnD.Click, btnC.Click, btnBackSpace.Click, btnB.Click, btnArroba.Click, btnA.Click, btnZ.Click,
        btnY.Click, btnVirgula.Click, btnUnderline.Click, btnPonto.Click, btn9.Click, btn8.Click, btn7.Click, btn6.Click,
        btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click, btn0.Click, btnEnter.Click


        ' sender is converted to SimpleButton implicitly; Space, BackSpace and Enter share this
        ' path with the character keys.
        EscreverEmTextEdit(sender)
    End Sub

    ''' <summary>
    ''' Not wired to focus entering the Enter key: only its Click (above) sends Enter.
    ''' </summary>
    Private Sub btnEnter_Enter(ByVal sender As Object, ByVal e As EventArgs)
        EscreverEmTextEdit(sender)
    End Sub


End Class
