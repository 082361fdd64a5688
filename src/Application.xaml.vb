' Stores the startup command-line arguments in a shared field for other code to read. It shuts the
' application down on any exception the dispatcher does not handle, and exposes the executing
' assembly's metadata.
Imports System.Security.Cryptography
Imports System.Reflection
Imports System.Net.Mail


Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Security.AccessControl
Imports System.ComponentModel
Imports System.Windows.Media.Animation
Imports System.Windows.Threading

Partial Public Class Application
    Inherits System.Windows.Application


    Private Sub Application_Startup(ByVal sender As Object, ByVal e As System.Windows.StartupEventArgs) Handles Me.Startup
        ' The arguments come from the Startup event, so CommandLineArgs stays Nothing until
        ' startup has run.
        CommandLineArgs = e.Args
    End Sub

    Public Shared CommandLineArgs() As String

    Private Sub Application_DispatcherUnhandledException(sender As Object, e As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs) Handles Me.DispatcherUnhandledException
        ' The exception is not marked handled; the application is asked to close instead.
        My.Application.Shutdown()

    End Sub

    Friend ReadOnly Property Info() As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        <Global.System.Diagnostics.DebuggerHidden()> _
        Get
            ' A new AssemblyInfo is built on each read, over the assembly that holds this code.
            Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
        End Get
    End Property
End Class
