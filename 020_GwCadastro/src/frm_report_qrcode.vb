' A DevExpress report that lists QR code rows for one store, work location, menu and application.
' Callers set AplicativoGw, cardapio and localTrabalho before printing, because BeforePrint reads
' all three. BeforePrint loads license and server settings, sets the visibility of three labels
' for the chosen application, and then queries gw_mobile_qrcode. The rows from that query become
' the report's data source. CreateQRCodeBarCode builds a standalone QR barcode control with fixed
' settings.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting.BarCode

Public Class frm_report_qrcode

    Private utilitarios As New CytaRio.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca

    Dim dtDados As New DataTable
    Public cardapio As String
    Public localTrabalho As String

    Public AplicativoGw As GwEnum.Enuns.AplicativosGw

    Private Sub frm_report_qrcode_BeforePrint(sender As Object, e As Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' The license must be loaded before the query, because the store filter comes from
        ' licenca.Cliente(0).
        licenca.ObterDadosLicenca()
        utilitarios.ObterConfigServidor()

        ' SISTEMA_GW and WEB_SOFT change nothing, so the labels keep their designer visibility;
        ' only AUTOSERVICO shows XrLabel3 and XrLabel2.
        Select Case AplicativoGw
            Case GwEnum.Enuns.AplicativosGw.EVRAFEN
                XrLabel3.Visible = False
                XrLabel1.Visible = False
                XrLabel2.Visible = False
            Case GwEnum.Enuns.AplicativosGw.AUTOSERVICO
                XrLabel3.Visible = True
                XrLabel1.Visible = False
                XrLabel2.Visible = True
            Case GwEnum.Enuns.AplicativosGw.GARCOMSISTEMA
                XrLabel3.Visible = False
                XrLabel1.Visible = False
                XrLabel2.Visible = False
            Case GwEnum.Enuns.AplicativosGw.SISTEMA_GW
            Case GwEnum.Enuns.AplicativosGw.PDV
                XrLabel3.Visible = False
                XrLabel1.Visible = False
                XrLabel2.Visible = False
            Case GwEnum.Enuns.AplicativosGw.WEB_SOFT
        End Select

        ' String filters pass through EscaparSql; the enum name goes in as is, and rows come back
        ' ordered by mesa.
        dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_mobile_qrcode where excluido=0 and idloja='" & EscaparSql(CStr(licenca.Cliente(0).DadosFiscais.IdLoja)) & "' and local_pedido='" & EscaparSql(localTrabalho) & "' and cardapio='" & EscaparSql(cardapio) & "' and aplicativo='" & AplicativoGw.ToString & "' order by mesa asc", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Me.DataSource = dtDados
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string. For example, a\b'c becomes a\\b''c.
    ''' </summary>
    Private Function EscaparSql(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Function CreateQRCodeBarCode(BarCodeText As String) As XRBarCode
        Dim QRCodeBarCode As XRBarCode = New XRBarCode()
        QRCodeBarCode.Symbology = New QRCodeGenerator()
        QRCodeBarCode.ShowText = False
        QRCodeBarCode.Text = BarCodeText
        QRCodeBarCode.Width = 250
        QRCodeBarCode.Height = 250
        QRCodeBarCode.AutoModule = True
        CType(QRCodeBarCode.Symbology, QRCodeGenerator).CompactionMode = QRCodeCompactionMode.Byte
        CType(QRCodeBarCode.Symbology, QRCodeGenerator).ErrorCorrectionLevel = QRCodeErrorCorrectionLevel.H
        ' Version 10 fixes the symbol at 57×57 modules, and level H recovers about 30% damage.
        CType(QRCodeBarCode.Symbology, QRCodeGenerator).Version = QRCodeVersion.Version10

        Return QRCodeBarCode
    End Function
End Class
