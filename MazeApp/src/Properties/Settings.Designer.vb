Namespace Properties

    Friend NotInheritable Class Settings

        Public Sub New()
        End Sub

        Private Sub SettingChangingEventHandler(ByVal sender As Object, ByVal e As Global.System.Configuration.SettingChangingEventArgs)
        End Sub

        Private Sub SettingsSavingEventHandler(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs)
        End Sub
    End Class
End Namespace
