Imports DevExpress.XtraMap

Partial Public Class frm_cadastro_cliente
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>The service-area layer built by CarregaPoligonosCriados, put on the map by CarregaImagensLayersMapa.</summary>
    Private layerAreasAtendimento As VectorItemsLayer

    ''' <summary>
    ''' Loads the service-availability map once the form is shown (tmrCarregaMapa, off the UI thread):
    ''' the map centred on the store, the store pin and the service areas, all on the UI thread.
    ''' </summary>
    Public Sub CarregaMapaDisponibilidadeAtendimento()
        Try
            If IsDisposed Then Exit Sub
            If InvokeRequired Then
                BeginInvoke(New MethodInvoker(AddressOf CarregaMapaDisponibilidadeAtendimento))
                Exit Sub
            End If
            InstanciaMapa()
            IniciarMapa()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the service-area layer on the map (once), above the tile layer, and redraws it.
    ''' </summary>
    Public Sub CarregaImagensLayersMapa()
        Try
            If IsDisposed OrElse IsNothing(layerAreasAtendimento) Then Exit Sub
            If Not mcMapa.Layers.Contains(layerAreasAtendimento) Then mcMapa.Layers.Add(layerAreasAtendimento)
            mcMapa.Refresh()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
