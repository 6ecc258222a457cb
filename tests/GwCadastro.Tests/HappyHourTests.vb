' Saves a happy-hour rule through frm_happy_hour and reads it back in a second form.
' NovoFormulario builds the form for the store and gives its rule object a licence holding the
' store's data, set through reflection before the form is shown. The test fills the title,
' discount, Monday window and counter flag, then saves and closes. A second form loads the rule by
' title and must show the same window, with Tuesday off. RespondeMensagens answers any message
' box, and an empty Textos list means no box appeared.
Imports Xunit

''' <summary>
''' The happy-hour registration (frm_happy_hour over cls_happy_hour, gw_produto_happy): a rule saved by the form reads back, in
''' a new form, with its weekday windows. The form's rule object loads the licence at its first use; here it holds the store
''' as after a valid licence file.
''' </summary>
Public Class HappyHourTests
    Implements IClassFixture(Of AmbienteCadastro)

    Private Const Loja As Integer = 9243
    Private ReadOnly ambiente As AmbienteCadastro

    Public Sub New(a As AmbienteCadastro)
        ambiente = a
        ' Removes earlier rules of the store, so the title look-up finds only the rule saved here.
        ambiente.LimpaLoja(Loja, "gw_produto_happy")
    End Sub

    Private Shared Function NovoFormulario() As GwCadastro.frm_happy_hour
        Dim f As New GwCadastro.frm_happy_hour(Loja)
        ' The form's private rule object, reached by field name.
        Dim happy = Teclas.Campo(Of GwCadastro.cls_happy_hour)(f, "happy")
        Dim licenca As New GwLicenca.Gw.Licenca
        licenca.Cliente.Add(AmbienteCadastro.DadosLicenca(Loja))
        ' Set before Show, so the rule object already holds the store when the form first uses it.
        happy.GetType().GetField("_licenca", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(happy, licenca)
        f.Show()
        Return f
    End Function

    Private Shared Function Hora(f As Form, nome As String) As DateTimePicker
        ' Find searches nested controls too; Single throws if the name is missing or appears
        ' twice.
        Return CType(f.Controls.Find(nome, True).Single(), DateTimePicker)
    End Function

    <Fact>
    Public Sub RegraGravadaPeloFormularioVoltaComSeusHorarios()
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim f = NovoFormulario()
            Teclas.Campo(Of Control)(f, "txtTitulo").Text = "HAPPY FIM DE TARDE"
            Teclas.Campo(Of Control)(f, "txtDesconto").Text = "15"
            CType(f.Controls.Find("chkSegunda", True).Single(), DevExpress.XtraEditors.CheckEdit).Checked = True
            ' 17:00 today; only the time of day is compared after reading back.
            Hora(f, "dtpInicioSegunda").Value = Date.Today.AddHours(17)
            ' 19:30 today.
            Hora(f, "dtpFinalSegunda").Value = Date.Today.AddHours(19).AddMinutes(30)
            Teclas.Campo(Of DevExpress.XtraEditors.CheckEdit)(f, "chkBalcao").Checked = True
            f.Gravar()
            f.Close()
            ' Saving must not show any message box.
            Assert.True(mensagens.Textos.Count = 0, mensagens.ToString())

            Dim lido = NovoFormulario()
            ' Returns True when a rule with this title is found.
            Assert.True(lido.CarregaHappyHour("HAPPY FIM DE TARDE"))
            Assert.True(CType(lido.Controls.Find("chkSegunda", True).Single(), DevExpress.XtraEditors.CheckEdit).Checked)
            Assert.Equal(New TimeSpan(17, 0, 0), Hora(lido, "dtpInicioSegunda").Value.TimeOfDay)
            Assert.Equal(New TimeSpan(19, 30, 0), Hora(lido, "dtpFinalSegunda").Value.TimeOfDay)
            ' A weekday left unchecked stays unchecked after loading.
            Assert.False(CType(lido.Controls.Find("chkTerca", True).Single(), DevExpress.XtraEditors.CheckEdit).Checked)
            Assert.True(Teclas.Campo(Of DevExpress.XtraEditors.CheckEdit)(lido, "chkBalcao").Checked)
            lido.Close()
            ' Loading must not show any message box either.
            Assert.True(mensagens.Textos.Count = 0, mensagens.ToString())
        End Using
    End Sub

End Class
