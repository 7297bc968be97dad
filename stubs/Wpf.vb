' Stand-in for the three WPF types that the Startup handler in My/MyApplication.vb touches
' (FrameworkElement.LanguageProperty, FrameworkPropertyMetadata, XmlLanguage). WPF does not run
' on Mono, and this program shows no WPF element: the stand-in takes the call and keeps the
' language handed to it, so that the start goes on.
Namespace System.Windows

    Public Class DependencyProperty
        Public Property DefaultMetadata As FrameworkPropertyMetadata

        Public Sub OverrideMetadata(ByVal forType As Type, ByVal typeMetadata As FrameworkPropertyMetadata)
            DefaultMetadata = typeMetadata
        End Sub
    End Class

    Public Class FrameworkPropertyMetadata
        Public ReadOnly DefaultValue As Object

        Public Sub New(ByVal defaultValue As Object)
            Me.DefaultValue = defaultValue
        End Sub
    End Class

    Public Class FrameworkElement
        Public Shared ReadOnly LanguageProperty As New DependencyProperty()
    End Class

End Namespace

Namespace System.Windows.Markup

    Public Class XmlLanguage
        Public ReadOnly IetfLanguageTag As String

        Private Sub New(ByVal tag As String)
            IetfLanguageTag = tag
        End Sub

        Public Shared Function GetLanguage(ByVal ietfLanguageTag As String) As XmlLanguage
            Return New XmlLanguage(ietfLanguageTag)
        End Function
    End Class

End Namespace
