' Keeps an integer code and a description in private fields that no member reads or sets.
Imports System.Drawing
Imports DevExpress.Map
Imports MireVel
Imports GwConfiguracoes.Configuracoes.Configuracoes
Imports CytaRio
Imports Newtonsoft.Json

Public Class AreaEntrega

#Region "Atributos"

    Private mCodigo As Int32
    Private mDescricao As String

#End Region

End Class
