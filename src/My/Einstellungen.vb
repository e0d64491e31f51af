Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Unter Mono folgen die Bindungen der Textfelder PropertyChanged nicht von selbst: eine
        ' geänderte Einstellung (Laden eines Entwurfs) wird hier in ihre Felder gelesen.
        Protected Overrides Sub OnPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            MyBase.OnPropertyChanged(sender, e)
            For Each f As Form In Application.OpenForms
                For Each b As Binding In f.BindingContext(Me).Bindings
                    If b.BindingMemberInfo.BindingField = e.PropertyName AndAlso b.Control.Text <> Me(e.PropertyName).ToString() Then b.ReadValue()
                Next
            Next
        End Sub

        ' Unter Mono schreibt Save nur die in diesem Lauf zugewiesenen Einstellungen, alle anderen leer.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                If p.Attributes.Contains(GetType(System.Configuration.UserScopedSettingAttribute)) Then Me(p.Name) = Me(p.Name)
            Next
        End Sub

    End Class

End Namespace
