#If _MyType <> "Empty" Then

Namespace My
    ''' <summary>
    ''' Module used to define the properties that are available in the My Namespace for WPF projects.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Module MyWpfExtension
        ''' <summary>
        ''' Holds a separate MyApplication for each thread and creates it on first access.
        ''' </summary>
        Private s_Application As New ThreadSafeObjectProvider(Of MyApplication)
        ''' <summary>
        ''' Provides access to WPF application-level properties for the current application.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Public ReadOnly Property Application() As MyApplication
            Get
                ' Every later read on the same thread gets the same instance.
                Return s_Application.GetInstance()
            End Get
        End Property
    End Module


End Namespace
#End If
