Module ModuloGlobal

    ' Pasta de todos os arquivos .emp: a escolhida em Configurar ou, sem ela, a pasta local do
    ' usuário. Lida a cada uso, termina com o separador de pastas.
    Public ReadOnly Property LocalArquivosDados() As String
        Get
            Dim pasta As String = My.Settings.localArquivoDados
            If pasta = String.Empty Then pasta = Application.LocalUserAppDataPath
            Return pasta.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        End Get
    End Property

End Module
