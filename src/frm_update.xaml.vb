Imports System.Text.RegularExpressions
Imports System.Windows

''' <summary>
''' Shows a window that runs an external updater tool in a hidden process and reports its progress
''' on two progress bars and the taskbar, then starts the updated program and shuts down. The
''' constructor reads the command-line switches first, and rendering the window then starts the
''' updater once. Output lines from the tool arrive on background threads and go to analyse, which
''' sends percentages to report methods that move themselves onto the UI thread through their stored
''' delegates. Finishing can be triggered twice, by apply reaching 100 or by a zero exit code, so a
''' flag lets the launch and shutdown happen only once.
''' </summary>
Public Class frm_update

    Private form_activated As Boolean = False
    Private c_gamedir As String
    Private c_commands As String()
    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach the output, error and exit handlers to this
    ''' process.
    ''' </summary>
    Private WithEvents process_update As New Process
    ''' <summary>
    ''' Blocks a second start if updategame is called again.
    ''' </summary>
    Private process_launched As Boolean = False
    Private process_infos As ProcessStartInfo
    Private process_analyse As process_output
    Private report_download As Report
    Private report_apply As Report
    Private report_global As Report
    ''' <summary>
    ''' Sum of both bar values scaled to the 0..1 range the taskbar expects.
    ''' </summary>
    Private globalProgress As Double = 0D
    Private process_finish As Finish
    Private c_update_path As String
    ''' <summary>
    ''' Set by the first finish call, so the later call from either apply reaching 100 or the exit
    ''' event does nothing.
    ''' </summary>
    Private app_launched As Boolean = False
    Private c_enable_beta As Boolean = False

    Private Const c_launcher_repo_release As String = "https://mirror1.game.example/launcher/pc/release/"
    Private Const c_launcher_repo_beta As String = "https://mirror1.game.example/launcher/pc/beta/"

    ''' <summary>
    ''' The delegates are stored in fields so each handler can pass itself to Dispatcher.Invoke and
    ''' run again on the UI thread.
    ''' </summary>
    Public Delegate Sub Finish()
    Public Delegate Sub Report(ByVal pValue As Integer)
    Public Delegate Sub process_output(ByVal ptext As String)

    Public Sub New()
        InitializeComponent()

        'load settings
        My.Settings.Reload()

        'debug
        tbx_log.Visibility = Windows.Visibility.Hidden

        c_commands = Application.CommandLineArgs
        ' The temp folders and the log paths are built under the parent of the application folder.
        c_gamedir = System.IO.Directory.GetParent(My.Application.Info.DirectoryPath).ToString

        'check commands
        For i = 0 To c_commands.Length - 1
            'check debug
            If c_commands(i) = "debug" Then
                tbx_log.Visibility = Windows.Visibility.Visible
            End If

            'check update folder 
            If c_commands(i) = "update" Then
                ' "update" must be followed by the destination path. For args "update D:\Game
                ' beta", the path is D:\Game and beta mode is on. If "update" is the last
                ' argument, an error box is shown and the app shuts down.
                If i < c_commands.Length - 1 Then
                    c_update_path = c_commands(i + 1)
                Else
                    MsgBox("Invalid Destination Path")
                    My.Application.Shutdown()
                End If
            End If

            'check beta
            If c_commands(i) = "beta" Then
                c_enable_beta = True
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Runs after the window first draws, so the bars are already visible when progress starts.
    ''' </summary>
    Private Sub frm_update_ContentRendered(sender As Object, e As EventArgs) Handles Me.ContentRendered
        updategame()
    End Sub

    Public Sub updategame()

        If process_launched = False Then

            'record the process has launched
            process_launched = True

            'set progress value
            pb_download.Value = 0
            pb_apply.Value = 0

            'set delegate
            Me.process_analyse = AddressOf analyse
            Me.report_download = AddressOf reportdownload
            Me.report_apply = AddressOf reportapply
            Me.report_global = AddressOf reportglobal

            Me.process_finish = AddressOf processfinish

            'for running others process
            process_infos = New ProcessStartInfo
            ' Shell execute must be off for standard output and error to be redirected.
            process_infos.UseShellExecute = False
            process_infos.CreateNoWindow = True

            process_infos.FileName = My.Application.Info.DirectoryPath & "\Tools\updater.exe"
            process_infos.WorkingDirectory = My.Application.Info.DirectoryPath & "\Tools"
            process_infos.RedirectStandardOutput = True
            process_infos.RedirectStandardError = True

            If c_enable_beta = False Then
                ' Arguments are the tool switches, the quoted temp folder, the quoted destination,
                ' and the repository URL. Beta mode uses its own temp folder and repository and
                ' adds the saved username and password as two extra arguments.
                process_infos.Arguments = " --xdelta3 xdelta3.exe --lzma lzma.exe --tmp " & """" & c_gamedir & "\Temp_Launcher""" & " """ & c_update_path & """" & " " & c_launcher_repo_release
            Else
                process_infos.Arguments = " --xdelta3 xdelta3.exe --lzma lzma.exe --tmp " & """" & c_gamedir & "\Temp_Beta_Launcher""" & " """ & c_update_path & """" & " " & c_launcher_repo_beta & " " & My.Settings.b_username & " " & My.Settings.b_password
            End If

            process_update.StartInfo = process_infos
            ' Without this the Exited event would not be raised.
            process_update.EnableRaisingEvents = True

            If c_enable_beta = False Then
                'create temp dir if not found
                If System.IO.Directory.Exists(c_gamedir & "\Temp_Launcher") = False Then
                    System.IO.Directory.CreateDirectory(c_gamedir & "\Temp_Launcher")
                End If
            Else
                If System.IO.Directory.Exists(c_gamedir & "\Temp_Beta_Launcher") = False Then
                    System.IO.Directory.CreateDirectory(c_gamedir & "\Temp_Beta_Launcher")
                End If
            End If

            'check if exist 
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Tools\updater.exe") = True Then

                'debug
                Dim log_arguments As String = process_infos.Arguments
                ' The password is masked in the log text. Replace is skipped for an empty password
                ' because Replace throws when the old value is empty.
                If c_enable_beta = True AndAlso Not String.IsNullOrEmpty(My.Settings.b_password) Then
                    log_arguments = log_arguments.Replace(My.Settings.b_password, "********")
                End If
                Me.tbx_log.Text = process_infos.FileName & log_arguments

                'start process
                process_update.Start()
            Else
                MsgBox("update error", MsgBoxStyle.Critical, "error")
                My.Application.Shutdown()
            End If

            Try
                ' Async line reading must start after Start. If the process was never started,
                ' these calls throw and the exception is ignored.
                process_update.BeginOutputReadLine()
                process_update.BeginErrorReadLine()
            Catch ex As Exception

            End Try
        End If

    End Sub


#Region "Save application info Delegate / Delegate thread"

    ''' <summary>
    ''' Takes a line such as "Download 45%, Apply 10%", splits it on the comma, and removes every
    ''' non-digit, giving 45 for download and 10 for apply. Lines without "%" are ignored. A line
    ''' with no comma, or with no digits in a part, throws, and the exception drops that line.
    ''' </summary>
    Private Sub analyse(ByVal ptext As String)
        Try

            If ptext.Contains("%") Then

                Dim ptextRegex As String = "[^0-9]"
                Dim cleanStringDownload As String
                Dim cleanStringApply As String

                Dim ptextsplit As String() = ptext.Split(","c)

                'download
                cleanStringDownload = Regex.Replace(ptextsplit(0), ptextRegex, String.Empty)
                Me.report_download.Invoke(Convert.ToInt32(cleanStringDownload))

                'apply 
                cleanStringApply = Regex.Replace(ptextsplit(1), ptextRegex, String.Empty)
                Me.report_apply.Invoke(Convert.ToInt32(cleanStringApply))

            End If
        Catch
        End Try
    End Sub

    Private Sub reportdownload(ByVal pvalue As Integer)
        ' When called from a reader thread, the whole method runs again on the control's UI
        ' thread.
        If Me.pb_download.Dispatcher.CheckAccess Then
            Me.pb_download.Value = pvalue
        Else
            Me.pb_download.Dispatcher.Invoke(Me.report_download, pvalue)
        End If

        If Me.lbl_download.Dispatcher.CheckAccess Then
            Me.lbl_download.Content = pvalue.ToString & " %"
        Else
            Me.lbl_download.Dispatcher.Invoke(Me.report_download, pvalue)
        End If
    End Sub

    Private Sub reportapply(ByVal pvalue As Integer)

        If Me.pb_apply.Dispatcher.CheckAccess Then
            Me.pb_apply.Value = pvalue
        Else
            Me.pb_apply.Dispatcher.Invoke(Me.report_apply, pvalue)
        End If

        If Me.lbl_apply.Dispatcher.CheckAccess Then
            Me.lbl_apply.Content = pvalue.ToString & " %"
        Else
            Me.lbl_apply.Dispatcher.Invoke(Me.report_apply, pvalue)
        End If

        'if 100% .... 
        If pvalue = 100 Then
            Me.process_finish.Invoke()
        End If

        'update the windows taskbar
        reportglobal(pvalue)
    End Sub

    ''' <summary>
    ''' Adds both bar values and divides by 200, so download 100 and apply 50 give 150/200 = 0.75. A
    ''' total of zero leaves the taskbar unchanged, and the first positive value switches it from
    ''' None to Normal.
    ''' </summary>
    Private Sub reportglobal(ByVal pValue As Integer)

        If Me.windowsTaskBar.Dispatcher.CheckAccess Then
            ' Run
            globalProgress = Me.pb_download.Value + Me.pb_apply.Value

            'dived 200
            If globalProgress > 0D Then
                globalProgress = globalProgress / 200D
            End If


            ' Report value
            If globalProgress > 0D Then

                'check if taskbar without progress
                If Me.windowsTaskBar.ProgressState = Shell.TaskbarItemProgressState.None Then
                    Me.windowsTaskBar.ProgressState = Shell.TaskbarItemProgressState.Normal
                End If

                Me.windowsTaskBar.ProgressValue = Me.globalProgress
            End If
        Else
            Me.windowsTaskBar.Dispatcher.Invoke(Me.report_global, pValue)
        End If

    End Sub

    Private Sub processfinish()
        ' Moves to the application dispatcher, because the exit event is raised off the UI thread.
        If My.Application.Dispatcher.CheckAccess Then

            'launch nothing 
            If app_launched = False Then

                'launch once 
                app_launched = True

                ' The saved arguments are cleared and saved before the launch, so they are passed
                ' to only one run.
                Dim args_app As String = My.Settings.args
                My.Settings.args = ""
                My.Settings.Save()

                'launch LANVANIA Launcher process
                If System.IO.File.Exists(c_update_path & "\BrilaZo.exe") = True Then
                    ' The program is started only if its executable exists in the update path.
                    ' Shutdown follows either way.
                    System.Diagnostics.Process.Start(c_update_path & "\BrilaZo.exe", args_app)
                End If

                'Shutdown
                My.Application.Shutdown()
            End If
        Else
            My.Application.Dispatcher.Invoke(Me.process_finish)
        End If
    End Sub

#End Region

#Region "Save game Process Event"

    Private Sub process_outputdatareceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs) Handles process_update.OutputDataReceived
        ' Null or empty lines, including the null that marks the end of the stream, are skipped.
        If Not String.IsNullOrEmpty(e.Data) Then
            process_analyse.Invoke(e.Data)
        End If
    End Sub

    ''' <summary>
    ''' Error output is parsed the same way, so progress printed on either stream reaches the bars.
    ''' </summary>
    Private Sub process_errordatareceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs) Handles process_update.ErrorDataReceived
        If Not String.IsNullOrEmpty(e.Data) Then
            process_analyse.Invoke(e.Data)
        End If
    End Sub

    Private Sub process_exited(ByVal sender As Object, ByVal e As EventArgs) Handles process_update.Exited
        ' A nonzero exit code shows an error and stops without launching anything. A zero exit
        ' code still finishes when apply never reported 100.
        If process_update.ExitCode <> 0 Then
            MsgBox("update error", MsgBoxStyle.Critical, "error")
            My.Application.Shutdown()
            Exit Sub
        End If

        Me.process_finish.Invoke()
    End Sub

#End Region

End Class
