Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Before the first window loads: the program's folder and the folders it writes to, both
        ''' databases open, and the licence control's registered state.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AppPath = System.Windows.Forms.Application.StartupPath
            OpenDatabases()
            isRegisteredUser = New Axactivelock1884.AxActiveLock().RegisteredUser
        End Sub
    End Class
End Namespace
