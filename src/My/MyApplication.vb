Namespace My
    ''' <summary>
    ''' What My.Application offers this program: the assembly information, which the Windows Forms
    ''' windows read without a running WPF application, and the Dispatcher and Shutdown of the running
    ''' WPF application.
    ''' </summary>
    Friend Class MyApplication

        Public ReadOnly Property Info() As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
            Get
                Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
            End Get
        End Property

        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher
            Get
                Return System.Windows.Application.Current.Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Runs on the application's own thread, so it may be called from any thread.
        ''' </summary>
        Public Sub Shutdown()
            Dispatcher.Invoke(Sub() System.Windows.Application.Current.Shutdown())
        End Sub

    End Class
End Namespace
