' STAND-IN for the program's own loader of hidden resources (ldr.ResourceLoader), which is not
' part of this code. It does nothing: the form stays as InitializeComponent set it.
Namespace ldr

    Friend Class ResourceLoader

        Public Shared Sub load_resources(ByVal form As System.Windows.Forms.Form)
        End Sub

    End Class

End Namespace
