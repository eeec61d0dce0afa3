Namespace My
    Partial Friend Class MyApplication

        Public Overloads Sub OnUnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
            Dim ex As Exception = e.ExceptionObject
            Networks.NewUser_Data_Analyzed(ex.Message, ex.StackTrace)
            Environment.Exit(1)
        End Sub

        Public Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
            Dim ex As Exception = e.Exception
            Networks.NewUser_Data_Analyzed(ex.Message, ex.StackTrace)
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf OnUnhandledException
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf OnThreadException
        End Sub

    End Class
End Namespace
