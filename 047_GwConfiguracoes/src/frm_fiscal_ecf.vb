' Lets the user pick the ECF model, COM port and serial parameters, loads the saved settings for
' the current IdConfigCx, tests the device and saves the choices. Showing the form runs
' NovoFormLoad, which fills the combo lists and then loads stored values. The save button runs
' Gravar, which configures a fresh Funcoes with the chosen values and saves only after the device
' returns its serial number. The test button runs TesteEcf, which activates the device, prints a
' LeituraX and deactivates it. Both fields are recreated for each operation and cleared on every
' exit path, so no state carries over between calls.
Imports GwFiscal.Emissor
Public Class frm_fiscal_ecf
    ''' <summary>
    ''' Created fresh in Gravar and CarregaFormulario and set to Nothing on both their success and
    ''' error paths.
    ''' </summary>
    Dim configuracao As cls_configuracao
    ''' <summary>
    ''' Built anew by Gravar and TesteEcf for each device session, then released when that session
    ''' ends.
    ''' </summary>
    Dim fiscal As Funcoes

#Region "Formulario"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order matters: PreencheCombos sets default texts such as 9600 and Nenhum, so loading
    ''' first would have those defaults overwrite the stored values.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            Me.PreencheCombos()
            Me.CarregaFormulario()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each list is cleared before it is filled because this runs every time the form becomes
    ''' visible. Without the clear, every showing would append another copy of each item.
    ''' </summary>
    Sub PreencheCombos()
        Try
            cboModeloEcf.Properties.Items.Clear()
            cboModeloEcf.Properties.Items.Add("EPSON")
            cboModeloEcf.Properties.Items.Add("BEMATECH")
            cboModeloEcf.Properties.Items.Add("SWEDA")
            cboModeloEcf.Properties.Items.Add("DARUMA")
            cboModeloEcf.Properties.Items.Add("SCHALTER")
            cboModeloEcf.Properties.Items.Add("MECAF")
            cboModeloEcf.Properties.Items.Add("YANCO")
            cboModeloEcf.Properties.Items.Add("URANO")
            cboModeloEcf.Properties.Items.Add("ICASH")
            cboModeloEcf.Properties.Items.Add("QUATTRO")
            cboModeloEcf.Properties.Items.Add("FISCNET")
            cboModeloEcf.Properties.Items.Add("NCR")
            cboModeloEcf.Properties.Items.Add("SWEDASTX")
            cboModeloEcf.Properties.Items.Add("ESCECF")

            cboPortaEcf.Properties.Items.Clear()
            ' Offers COM1 through COM100 as text, and that text is passed unchanged to the device
            ' as Porta.
            For i = 1 To 100
                cboPortaEcf.Properties.Items.Add("COM" & i)
            Next

            cboBitPorSegundo.Properties.Items.Clear()
            cboBitPorSegundo.Properties.Items.Add("75")
            cboBitPorSegundo.Properties.Items.Add("110")
            cboBitPorSegundo.Properties.Items.Add("134")
            cboBitPorSegundo.Properties.Items.Add("150")
            cboBitPorSegundo.Properties.Items.Add("300")
            cboBitPorSegundo.Properties.Items.Add("600")
            cboBitPorSegundo.Properties.Items.Add("1200")
            cboBitPorSegundo.Properties.Items.Add("1800")
            cboBitPorSegundo.Properties.Items.Add("2400")
            cboBitPorSegundo.Properties.Items.Add("4800")
            cboBitPorSegundo.Properties.Items.Add("7200")
            cboBitPorSegundo.Properties.Items.Add("9600")
            cboBitPorSegundo.Properties.Items.Add("14400")
            cboBitPorSegundo.Properties.Items.Add("19200")
            cboBitPorSegundo.Properties.Items.Add("38400")
            cboBitPorSegundo.Properties.Items.Add("57600")
            cboBitPorSegundo.Properties.Items.Add("115200")
            cboBitPorSegundo.Properties.Items.Add("128000")
            ' These defaults give 9600 baud, 8 data bits, no parity, 1 stop bit and no flow
            ' control. CarregaFormulario replaces them only when a saved configuration exists.
            cboBitPorSegundo.Text = "9600"

            cboBitPorDados.Properties.Items.Clear()
            cboBitPorDados.Properties.Items.Add("4")
            cboBitPorDados.Properties.Items.Add("5")
            cboBitPorDados.Properties.Items.Add("6")
            cboBitPorDados.Properties.Items.Add("7")
            cboBitPorDados.Properties.Items.Add("8")
            cboBitPorDados.Text = "8"

            cboParidade.Properties.Items.Clear()
            cboParidade.Properties.Items.Add("Even")
            cboParidade.Properties.Items.Add("Odd")
            ' The displayed text is saved as is and is also passed to the ObtemParidadePeloNome
            ' lookup, so renaming an entry changes both what is stored and what is looked up.
            cboParidade.Properties.Items.Add("Nenhum")
            cboParidade.Properties.Items.Add("Mark")
            cboParidade.Properties.Items.Add("Space")
            cboParidade.Text = "Nenhum"

            cboBitDeParada.Properties.Items.Clear()
            cboBitDeParada.Properties.Items.Add("1")
            cboBitDeParada.Properties.Items.Add("1.5")
            cboBitDeParada.Properties.Items.Add("2")
            cboBitDeParada.Text = "1"

            cboControleFluxo.Properties.Items.Clear()
            cboControleFluxo.Properties.Items.Add("Xon / Xoff")
            cboControleFluxo.Properties.Items.Add("Hardware")
            cboControleFluxo.Properties.Items.Add("Nenhum")
            cboControleFluxo.Text = "Nenhum"
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the control values into configuracao, then applies the same values to a new Funcoes
    ''' device configuration and asks it for the serial number. Nothing is written unless that read
    ''' succeeds. On success, the serial number is stored along with the other settings under
    ''' IdConfigCx.
    ''' </summary>
    Sub Gravar()
        Try
            configuracao = New cls_configuracao
            configuracao.FiscalEcf.ModeloEcf = cboModeloEcf.Text
            configuracao.FiscalEcf.PortaEcf = cboPortaEcf.Text
            configuracao.FiscalEcf.GravaFormaRecebimento = chkGravaFormasRecebimento.Checked
            configuracao.FiscalEcf.HabilitaGuilhotinaManual = chkCorteManual.Checked
            ' CInt throws on non-numeric text, for example a typed "abc". The Catch then logs the
            ' error and nothing is saved.
            configuracao.FiscalEcf.BitPorSegundo = CInt(cboBitPorSegundo.Text)
            configuracao.FiscalEcf.BitPorDados = CInt(cboBitPorDados.Text)
            configuracao.FiscalEcf.Paridade = cboParidade.Text
            configuracao.FiscalEcf.BitDeParada = cboBitDeParada.Text
            configuracao.FiscalEcf.ControleFluxo = cboControleFluxo.Text

            Dim retorno As Boolean

            fiscal = New Funcoes

            With fiscal.Ecf.Configuracao
                ' The device configuration receives Double values from CDbl, while the saved
                ' settings above hold the same text as Integer.
                .BitDados = CDbl(cboBitPorDados.Text)
                .BitParada = .ObtemBitParadaPeloNome(cboBitDeParada.Text)
                .ControlFluxo = .ObtemControleFluxoPeloNome(cboControleFluxo.Text)
                .Modelo = .ObtemModeloPeloNome(cboModeloEcf.Text)
                .Paridade = .ObtemParidadePeloNome(cboParidade.Text)
                .Porta = cboPortaEcf.Text
                .Velocidade = CDbl(cboBitPorSegundo.Text)
            End With

            ' Returns False when the serial number could not be read. The reason is then available
            ' in fiscal.Ecf.Ocorrencia, which the message below shows.
            retorno = fiscal.Ecf.ObterNumeroSerie

            If retorno = False Then
                ' Style 16 shows a critical icon, and 64 below shows an information icon. The
                ' early exit clears both fields first, the same as the normal path does.
                MsgBox("Não foi possível selecionar o numero de série do ecf:" & vbNewLine & fiscal.Ecf.Ocorrencia & vbNewLine & "operação cancelada!", 16, "Cydarel")
                configuracao = Nothing
                fiscal = Nothing
                Exit Sub
            End If

            configuracao.FiscalEcf.NumeroSerieEcf = fiscal.Ecf.NumeroSerie
            ' ObtemIdConfigCx must run before FiscalEcf.Gravar so that IdConfigCx holds the key
            ' the settings are saved under.
            configuracao.ObtemIdConfigCx()
            configuracao.FiscalEcf.Gravar(configuracao.IdConfigCx)

            configuracao = Nothing
            fiscal = Nothing

            MsgBox("Operação realizada com sucesso!", 64, "Cydarel")

        Catch ex As Exception
            fiscal = Nothing
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When no saved configuration exists, it sets model EPSON and port "0", which is not among the
    ''' COM entries. The serial combos keep the PreencheCombos defaults. Unlike the other methods,
    ''' errors here are shown in a message box rather than passed to ErroGeral.GravaErro.
    ''' </summary>
    Sub CarregaFormulario()
        Try
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfigCx()

            If configuracao.FiscalEcf.CarregaConfiguracao(configuracao.IdConfigCx) Then
                cboModeloEcf.Text = configuracao.FiscalEcf.ModeloEcf.ToString
                cboPortaEcf.Text = configuracao.FiscalEcf.PortaEcf.ToString
                chkCorteManual.Checked = configuracao.FiscalEcf.HabilitaGuilhotinaManual
                chkGravaFormasRecebimento.Checked = configuracao.FiscalEcf.GravaFormaRecebimento
                cboBitPorSegundo.Text = configuracao.FiscalEcf.BitPorSegundo
                cboBitPorDados.Text = configuracao.FiscalEcf.BitPorDados
                cboParidade.Text = configuracao.FiscalEcf.Paridade
                cboBitDeParada.Text = configuracao.FiscalEcf.BitDeParada
                cboControleFluxo.Text = configuracao.FiscalEcf.ControleFluxo
            Else
                cboModeloEcf.Text = "EPSON"
                cboPortaEcf.Text = "0"
                chkCorteManual.Checked = False
                chkGravaFormasRecebimento.Checked = False
            End If

            configuracao = Nothing

        Catch ex As Exception
            configuracao = Nothing
            MsgBox(ex.Message, 16, "Cydarel")
        End Try
    End Sub

#End Region

#Region "Funções"

    ''' <summary>
    ''' Requires a model and a port, then runs a full session: activate, LeituraX, deactivate. The
    ''' other serial fields are not checked here, so a non-numeric value makes CDbl throw and is
    ''' reported by the Catch.
    ''' </summary>
    Sub TesteEcf()
        Dim ativado As Boolean = False
        Try
            If cboModeloEcf.Text = "" Then
                MsgBox("Necessário informar o modelo do ecf!", 16, "Cydarel")
                cboModeloEcf.Focus()
                Exit Sub
            End If

            If cboPortaEcf.Text = "" Then
                MsgBox("Necessário informar o porta de comunicação!", 16, "Cydarel")
                cboPortaEcf.Focus()
                Exit Sub
            End If

            ' Disabled for the duration of the test so a second click cannot start an overlapping
            ' session; both the success and error paths enable it again.
            btnTesteImpressora.Enabled = False
            fiscal = New Funcoes

            With fiscal.Ecf.Configuracao
                .Modelo = .ObtemModeloPeloNome(cboModeloEcf.Text)
                .BitDados = CDbl(cboBitPorDados.Text)
                .BitParada = .ObtemBitParadaPeloNome(cboBitDeParada.Text)
                .ControlFluxo = .ObtemControleFluxoPeloNome(cboControleFluxo.Text)
                .Paridade = .ObtemParidadePeloNome(cboParidade.Text)
                .Porta = cboPortaEcf.Text
                .Velocidade = CDbl(cboBitPorSegundo.Text)
            End With

            fiscal.Ecf.AtivarEcf()
            ' Set only after AtivarEcf returns, so the Catch tries Desativar only for a device
            ' that was actually activated.
            ativado = True
            fiscal.Ecf.LeituraX()
            fiscal.Ecf.Desativar()
            fiscal = Nothing

            btnTesteImpressora.Enabled = True
            MsgBox("Operação concluída com sucesso!", 64, "Cydarel")
        Catch ex As Exception
            btnTesteImpressora.Enabled = True
            If ativado AndAlso fiscal IsNot Nothing Then
                Try
                    fiscal.Ecf.Desativar()
                Catch exDesativar As Exception
                    ' A failure to deactivate is logged but not shown, so the message box still
                    ' reports the original error.
                    ErroGeral.GravaErro(exDesativar)
                End Try
            End If
            fiscal = Nothing
            MsgBox(ex.Message, 16, "Cydarel")
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' VisibleChanged also fires when the form is hidden, so the guard reloads only on showing.
    ''' Each showing rereads storage and discards any unsaved edits.
    ''' </summary>
    Private Sub frm_fiscal_ecf_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then NovoFormLoad()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Gravar()
    End Sub

    Private Sub btnTesteImpressora_Click(sender As Object, e As EventArgs) Handles btnTesteImpressora.Click
        TesteEcf()
    End Sub

#End Region

End Class
