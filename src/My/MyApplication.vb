Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            ' Form1's default instance is made the main form, which the application framework
            ' shows at start-up.
            Me.MainForm = Global.SystemBanker.Form1
        End Sub

    End Class

    Friend Module MySettingsProperty

        ''' <summary>
        ''' Gives code short access to the shared default settings object.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.SystemBanker.My.MySettings
            Get
                Return Global.SystemBanker.My.MySettings.Default
            End Get
        End Property

    End Module
End Namespace
