Namespace App

    Friend Module AppConfig
        Friend ReadOnly Property Settings As Global.My.MySettings
            Get
                ' Global.My reaches the project's settings even if a nearer My namespace exists.
                Return Global.My.Settings
            End Get
        End Property
    End Module

End Namespace
