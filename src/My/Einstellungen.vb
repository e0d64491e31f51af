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

    End Class

End Namespace
