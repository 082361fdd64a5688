' Shows a debug window with five log panes and, for admins, a settings tab. Each logging method
' appends to its rich text box on the UI thread, or hands the text to frm_main through the
' LogDebug delegate when called from another thread. It then copies the box's full text into a
' matching field on the frm_main instance given to the constructor. The constructor reads those
' fields back, so logs survive closing and reopening the form. The settings controls read from and
' write straight to My.Settings, saving after each change.
Imports Microsoft.Win32

Public Class frm_debug

#Region "Main Var"
    ''' <summary>
    ''' Shared, so one setAdmin call affects every instance; it must be set before the form loads,
    ''' because only the Load handler reads it to decide whether the settings tab stays.
    ''' </summary>
    Friend Shared asAdmin As Boolean = False
    Private c_main As frm_main
    Private reg As RegistryKey
#End Region

#Region "New Debug Function"

    ''' <summary>
    ''' Reloads settings from storage so the settings tab shows saved values, then refills each pane
    ''' from the text that frm_main kept from earlier instances of this form.
    ''' </summary>
    Public Sub New(ByVal pParent As frm_main)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        My.Settings.Reload()

        'Load the UI
        c_main = pParent


        'Write saved log on the UI
        rtbx_log.Text = c_main.c_logs_log
        rtbx_net_debug.Text = c_main.c_logs_network
        rtbx_serial.Text = c_main.c_logs_serial
        rtbx_update.Text = c_main.c_logs_update
        rtbx_gameInfos.Text = c_main.c_logs_game
    End Sub

#End Region

#Region "Admin Type"

    Friend Sub setAdmin(ByVal Admin As Boolean)
        asAdmin = Admin
    End Sub

#End Region

#Region "UI Load"

    Private Sub frm_debug_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'delete non-admin user to have the access
        If (asAdmin = False) Then
            ' Non-admins lose the settings tab entirely; admins get its controls filled from
            ' My.Settings instead.
            tc_debug.TabPages.Remove(tp_settings)
        Else
            'Load the UI with settings datas
            LoadSettings(cbx_first, My.Settings.FirstLaunch)
            ' Assigning Text raises TextChanged when the value differs, which stores and saves the
            ' same Uid again.
            tbx_unid.Text = My.Settings.Uid
        End If
    End Sub

#End Region

#Region "Debug Settings"

#Region "Load Settings"

    ''' <summary>
    ''' Maps a Boolean to a combo index: True selects 0 and False selects 1, the inverse of
    ''' convertToBool. A changed SelectedIndex raises cbx_first's handler, which saves FirstLaunch
    ''' again with the same value.
    ''' </summary>
    Private Sub LoadSettings(ByVal pListBox As System.Windows.Forms.ComboBox, ByVal pParametre As Boolean)
        If (pParametre = False) Then
            pListBox.SelectedIndex = 1
        ElseIf (pParametre = True) Then
            pListBox.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region "Convert Int to Bool"

    ''' <summary>
    ''' Index 0 gives True and 1 gives False; any other index, such as -1 when nothing is selected,
    ''' reaches End Function and returns False, the Boolean default.
    ''' </summary>
    Private Function convertToBool(ByVal Index As Integer) As Boolean
        Select Case Index
            Case 0
                Return True
            Case 1
                Return False
        End Select

    End Function

#End Region

#Region "FL Change"

    Private Sub cbx_first_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_first.SelectedIndexChanged
        ' Saves on every selection change, so the choice persists immediately.
        My.Settings.FirstLaunch = convertToBool(cbx_first.SelectedIndex)
        My.Settings.Save()
    End Sub

#End Region

#Region "HDW Change"

    Private Sub cbx_hw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_hw.SelectedIndexChanged

    End Sub

#End Region

#Region "UID Change"

    Private Sub tbx_unid_TextChanged(sender As Object, e As EventArgs) Handles tbx_unid.TextChanged
        ' Saves on every keystroke, so partial text is stored while typing.
        My.Settings.Uid = tbx_unid.Text
        My.Settings.Save()
    End Sub

#End Region

#Region "SVN Revision Change"

    Private Sub nud_svn_ValueChanged(sender As Object, e As EventArgs) Handles nud_svn.ValueChanged

    End Sub

#End Region

#Region "Launcher Revision Change"

    Private Sub nud_launcher_ValueChanged(sender As Object, e As EventArgs) Handles nud_launcher.ValueChanged

    End Sub

#End Region

#Region "UDK Mode Change"

    Private Sub cbx_udklm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_udklm.SelectedIndexChanged

    End Sub

#End Region

#Region "Clear Game"

    Private Sub bnt_clear_Click(sender As Object, e As EventArgs) Handles bnt_clear.Click
        If MsgBox("Are you sure to delete folder Src wich have the game ?", MsgBoxStyle.YesNo, "Deleting") = MsgBoxResult.Yes Then
            ' Only the Src folder under Gamedir is removed, recursively, after a Yes answer; a
            ' missing folder is skipped rather than raising.
            If (System.IO.Directory.Exists(My.Settings.Gamedir & "\Src")) Then
                System.IO.Directory.Delete(My.Settings.Gamedir & "\Src", True)
            End If
        End If
    End Sub

#End Region

#End Region

#Region "Update logs"

#Region "Log not serialized"

    Public Sub Log(ByVal pText As String)
        ' On the UI thread the text is appended directly, and an empty box takes it without a
        ' leading line break. Example: the box holds "a", Log("b") leaves "a", CRLF, "b".
        If (rtbx_log.InvokeRequired = False) Then
            If (rtbx_log.Text = "") Then
                rtbx_log.Text = pText
            Else
                rtbx_log.Text &= vbCrLf & pText
            End If
            ' Mirrors the whole box into frm_main so the constructor of a later instance can
            ' restore it.
            c_main.c_logs_log = rtbx_log.Text
        Else
            ' From another thread the text goes through frm_main's LogDebug delegate bound to
            ' txtDebug, invoked synchronously on the box's thread with pText as its only argument.
            rtbx_log.Invoke(New frm_main.LogDebug(AddressOf c_main.txtDebug), New Object() {pText})
        End If
    End Sub

#End Region

#Region "Network Logs"

    Public Sub Network(ByVal pText As String)
        If (rtbx_net_debug.InvokeRequired = False) Then
            If (rtbx_net_debug.Text = "") Then
                rtbx_net_debug.Text = pText
            Else
                ' Network, serial and update entries are separated by a dashed line between line
                ' breaks, while the plain and game logs use only a line break.
                rtbx_net_debug.Text &= vbCrLf & "----------------------------------" & vbCrLf & pText
            End If
            c_main.c_logs_network = rtbx_net_debug.Text
        Else
            rtbx_net_debug.Invoke(New frm_main.LogDebug(AddressOf c_main.txtDebugNet), New Object() {pText})
        End If
    End Sub

#End Region

#Region "Serial logs"

    Public Sub Serialised(ByVal pText As String)
        If (rtbx_serial.InvokeRequired = False) Then
            If (rtbx_serial.Text = "") Then
                rtbx_serial.Text = pText
            Else
                rtbx_serial.Text &= vbCrLf & "----------------------------------" & vbCrLf & pText
            End If
            c_main.c_logs_serial = rtbx_serial.Text
        Else
            rtbx_serial.Invoke(New frm_main.LogDebug(AddressOf c_main.txtSerial), New Object() {pText})
        End If
    End Sub

#End Region

#Region "Update Logs"

    Public Sub Updater(ByVal pText As String, Optional ByVal firstPass As Boolean = True)
        If (rtbx_update.InvokeRequired = False) Then
            If (rtbx_update.Text = "") Then
                rtbx_update.Text = pText
            Else
                rtbx_update.Text &= vbCrLf & "----------------------------------" & vbCrLf & pText
            End If
            c_main.c_logs_update = rtbx_update.Text
        Else
            rtbx_update.Invoke(New frm_main.LogDebug(AddressOf c_main.txtUpdate), New Object() {pText})
        End If
    End Sub

#End Region

#Region "Game Infos"
    Public Sub GameInfos(ByVal pText As String)
        If (rtbx_gameInfos.InvokeRequired = False) Then
            If (rtbx_gameInfos.Text = "") Then
                rtbx_gameInfos.Text = pText
            Else
                rtbx_gameInfos.Text &= vbCrLf & pText
            End If
            c_main.c_logs_game = rtbx_gameInfos.Text
        Else
            rtbx_gameInfos.Invoke(New frm_main.LogDebug(AddressOf c_main.txtGame), New Object() {pText})
        End If
    End Sub
#End Region

#Region "Button Refresh"

    Private Sub bnt_refresh_Click(sender As Object, e As EventArgs) Handles bnt_refresh.Click
        'Load the UI with actual settings
        LoadSettings(cbx_first, My.Settings.FirstLaunch)
        tbx_unid.Text = My.Settings.Uid
    End Sub

#End Region

#End Region
End Class
