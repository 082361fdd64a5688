Public Class frm_main

#Region "Main Var"
    Public Delegate Sub LogDebug(ByVal pText As String)

    ''' <summary>
    ''' The text of each debug tab, kept here so that a new debug window shows the earlier entries.
    ''' </summary>
    Public c_logs_log As String
    Public c_logs_network As String
    Public c_logs_serial As String
    Public c_logs_update As String
    Public c_logs_game As String

    Private c_args As String()
    Private c_debug As frm_debug
#End Region

    ''' <summary>
    ''' pArgs are the program's arguments; the word debug among them gives the debug window its
    ''' Settings tab.
    ''' </summary>
    Public Sub New(ByVal pArgs As String())
        InitializeComponent()
        c_args = pArgs
        c_debug = New frm_debug(Me)
    End Sub

    ''' <summary>
    ''' At the first start no game folder is saved, so one must be chosen before anything else.
    ''' </summary>
    Private Sub frm_main_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If My.Settings.Gamedir = "" Then
            Using gamedir As New frm_gamedir(True)
                gamedir.ShowDialog()
            End Using
        End If
    End Sub

#Region "Buttons"

    Private Sub bnt_gamedir_Click(sender As Object, e As EventArgs) Handles bnt_gamedir.Click
        Using gamedir As New frm_gamedir()
            gamedir.ShowDialog()
        End Using
    End Sub

    Private Sub bnt_about_Click(sender As Object, e As EventArgs) Handles bnt_about.Click
        Using about As New frm_about()
            about.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' A closed debug window is disposed, so a new one takes its place.
    ''' </summary>
    Private Sub bnt_debug_Click(sender As Object, e As EventArgs) Handles bnt_debug.Click
        If c_debug.IsDisposed Then
            c_debug = New frm_debug(Me)
        End If
        c_debug.setAdmin(c_args.Contains("debug"))
        c_debug.Show()
    End Sub

#End Region

#Region "Debug logs"

    ''' <summary>
    ''' The debug window invokes these on its own thread when a log line comes from another thread.
    ''' </summary>
    Public Sub txtDebug(ByVal pText As String)
        c_debug.Log(pText)
    End Sub

    Public Sub txtDebugNet(ByVal pText As String)
        c_debug.Network(pText)
    End Sub

    Public Sub txtSerial(ByVal pText As String)
        c_debug.Serialised(pText)
    End Sub

    Public Sub txtUpdate(ByVal pText As String)
        c_debug.Updater(pText)
    End Sub

    Public Sub txtGame(ByVal pText As String)
        c_debug.GameInfos(pText)
    End Sub

#End Region

End Class
