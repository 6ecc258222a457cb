' My.Resources of GwPainelSenha: the alert sound of a new ready order, missing from the project, as a blank placeholder
' (a valid WAV of a tenth of a second of silence).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Friend ReadOnly Property alerta() As System.IO.Stream
            Get
                Const amostras As Integer = 800 ' 8 kHz, 8 bits, mono
                Dim wav As New System.IO.MemoryStream()
                Dim w As New System.IO.BinaryWriter(wav)
                w.Write(System.Text.Encoding.ASCII.GetBytes("RIFF"))
                w.Write(36 + amostras)
                w.Write(System.Text.Encoding.ASCII.GetBytes("WAVEfmt "))
                w.Write(16)
                w.Write(CShort(1))
                w.Write(CShort(1))
                w.Write(8000)
                w.Write(8000)
                w.Write(CShort(1))
                w.Write(CShort(8))
                w.Write(System.Text.Encoding.ASCII.GetBytes("data"))
                w.Write(amostras)
                For i As Integer = 1 To amostras
                    w.Write(CByte(128))
                Next
                w.Flush()
                wav.Position = 0
                Return wav
            End Get
        End Property

    End Module

End Namespace
