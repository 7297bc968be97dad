Imports System.Globalization
Imports System.Threading
Imports System.Windows
Imports System.Windows.Markup

Namespace My
    ' Les événements disponibles pour la classe MyApplication sont :
    '
    ' Startup : déclenché lorsque l'application est démarrée, avant la création du formulaire de démarrage.
    ' Shutdown : déclenché après la fermeture de tous les formulaires d'application.  Cet événement n'est pas déclenché si l’application se termine de façon anormale.
    ' UnhandledException : déclenché si l'application rencontre une exception non gérée.
    ' StartupNextInstance : déclenché lors du lancement d'une application à instance unique et si celle-ci est déjà active.
    ' NetworkAvailabilityChanged : déclenché lorsque la connexion réseau est connectée ou déconnectée.
    Partial Friend Class MyApplication

        Private Sub myApplication_Startup(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim cultureInfo As New CultureInfo("en-US")  'English by default.
            ' Only the startup thread changes; threads started later keep the machine's culture.
            Thread.CurrentThread.CurrentCulture = cultureInfo
            Thread.CurrentThread.CurrentUICulture = cultureInfo

            ' WPF elements format bound values by their Language, not the thread culture, so this
            ' hands them en-US. It must follow the lines above and may run only once per process.
            FrameworkElement.LanguageProperty.OverrideMetadata(
              GetType(FrameworkElement),
              New FrameworkPropertyMetadata(
                     XmlLanguage.GetLanguage(
                       CultureInfo.CurrentCulture.IetfLanguageTag)))

        End Sub

    End Class

End Namespace
