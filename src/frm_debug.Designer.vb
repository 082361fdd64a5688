<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_debug
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_debug))
        Me.tc_debug = New System.Windows.Forms.TabControl()
        Me.tp_settings = New System.Windows.Forms.TabPage()
        Me.cbx_udklm = New System.Windows.Forms.ComboBox()
        Me.lbl_udklm = New System.Windows.Forms.Label()
        Me.bnt_clear = New System.Windows.Forms.Button()
        Me.nud_launcher = New System.Windows.Forms.NumericUpDown()
        Me.lbl_rev_launcher = New System.Windows.Forms.Label()
        Me.bnt_refresh = New System.Windows.Forms.Button()
        Me.nud_svn = New System.Windows.Forms.NumericUpDown()
        Me.lbl_revision = New System.Windows.Forms.Label()
        Me.tbx_unid = New System.Windows.Forms.TextBox()
        Me.lbl_unid = New System.Windows.Forms.Label()
        Me.cbx_hw = New System.Windows.Forms.ComboBox()
        Me.lbl_hw = New System.Windows.Forms.Label()
        Me.cbx_first = New System.Windows.Forms.ComboBox()
        Me.lbl_first = New System.Windows.Forms.Label()
        Me.tp_log = New System.Windows.Forms.TabPage()
        Me.rtbx_log = New System.Windows.Forms.RichTextBox()
        Me.tp_network = New System.Windows.Forms.TabPage()
        Me.rtbx_net_debug = New System.Windows.Forms.RichTextBox()
        Me.tp_serialise = New System.Windows.Forms.TabPage()
        Me.rtbx_serial = New System.Windows.Forms.RichTextBox()
        Me.tp_update = New System.Windows.Forms.TabPage()
        Me.rtbx_update = New System.Windows.Forms.RichTextBox()
        Me.tp_gameInfos = New System.Windows.Forms.TabPage()
        Me.rtbx_gameInfos = New System.Windows.Forms.RichTextBox()
        Me.tc_debug.SuspendLayout()
        Me.tp_settings.SuspendLayout()
        CType(Me.nud_launcher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_svn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_log.SuspendLayout()
        Me.tp_network.SuspendLayout()
        Me.tp_serialise.SuspendLayout()
        Me.tp_update.SuspendLayout()
        Me.tp_gameInfos.SuspendLayout()
        Me.SuspendLayout()
        '
        'tc_debug
        '
        Me.tc_debug.Controls.Add(Me.tp_settings)
        Me.tc_debug.Controls.Add(Me.tp_log)
        Me.tc_debug.Controls.Add(Me.tp_network)
        Me.tc_debug.Controls.Add(Me.tp_serialise)
        Me.tc_debug.Controls.Add(Me.tp_update)
        Me.tc_debug.Controls.Add(Me.tp_gameInfos)
        Me.tc_debug.Location = New System.Drawing.Point(12, 13)
        Me.tc_debug.Name = "tc_debug"
        Me.tc_debug.SelectedIndex = 0
        Me.tc_debug.Size = New System.Drawing.Size(323, 418)
        Me.tc_debug.TabIndex = 0
        '
        'tp_settings
        '
        Me.tp_settings.Controls.Add(Me.cbx_udklm)
        Me.tp_settings.Controls.Add(Me.lbl_udklm)
        Me.tp_settings.Controls.Add(Me.bnt_clear)
        Me.tp_settings.Controls.Add(Me.nud_launcher)
        Me.tp_settings.Controls.Add(Me.lbl_rev_launcher)
        Me.tp_settings.Controls.Add(Me.bnt_refresh)
        Me.tp_settings.Controls.Add(Me.nud_svn)
        Me.tp_settings.Controls.Add(Me.lbl_revision)
        Me.tp_settings.Controls.Add(Me.tbx_unid)
        Me.tp_settings.Controls.Add(Me.lbl_unid)
        Me.tp_settings.Controls.Add(Me.cbx_hw)
        Me.tp_settings.Controls.Add(Me.lbl_hw)
        Me.tp_settings.Controls.Add(Me.cbx_first)
        Me.tp_settings.Controls.Add(Me.lbl_first)
        Me.tp_settings.Location = New System.Drawing.Point(4, 22)
        Me.tp_settings.Name = "tp_settings"
        Me.tp_settings.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_settings.Size = New System.Drawing.Size(315, 392)
        Me.tp_settings.TabIndex = 1
        Me.tp_settings.Text = "Settings"
        Me.tp_settings.UseVisualStyleBackColor = True
        '
        'cbx_udklm
        '
        Me.cbx_udklm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_udklm.FormattingEnabled = True
        Me.cbx_udklm.Items.AddRange(New Object() {"None", "seekfreeloading", "Debug"})
        Me.cbx_udklm.Location = New System.Drawing.Point(114, 224)
        Me.cbx_udklm.Name = "cbx_udklm"
        Me.cbx_udklm.Size = New System.Drawing.Size(121, 21)
        Me.cbx_udklm.TabIndex = 12
        '
        'lbl_udklm
        '
        Me.lbl_udklm.AutoSize = True
        Me.lbl_udklm.Location = New System.Drawing.Point(9, 227)
        Me.lbl_udklm.Name = "lbl_udklm"
        Me.lbl_udklm.Size = New System.Drawing.Size(99, 13)
        Me.lbl_udklm.TabIndex = 11
        Me.lbl_udklm.Text = "UDK Launch Mode"
        '
        'bnt_clear
        '
        Me.bnt_clear.Location = New System.Drawing.Point(15, 264)
        Me.bnt_clear.Name = "bnt_clear"
        Me.bnt_clear.Size = New System.Drawing.Size(75, 23)
        Me.bnt_clear.TabIndex = 10
        Me.bnt_clear.Text = "Clear"
        Me.bnt_clear.UseVisualStyleBackColor = True
        '
        'nud_launcher
        '
        Me.nud_launcher.Location = New System.Drawing.Point(102, 186)
        Me.nud_launcher.Name = "nud_launcher"
        Me.nud_launcher.Size = New System.Drawing.Size(37, 20)
        Me.nud_launcher.TabIndex = 9
        '
        'lbl_rev_launcher
        '
        Me.lbl_rev_launcher.AutoSize = True
        Me.lbl_rev_launcher.Location = New System.Drawing.Point(9, 186)
        Me.lbl_rev_launcher.Name = "lbl_rev_launcher"
        Me.lbl_rev_launcher.Size = New System.Drawing.Size(52, 26)
        Me.lbl_rev_launcher.TabIndex = 8
        Me.lbl_rev_launcher.Text = "Launcher" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Revision"
        '
        'bnt_refresh
        '
        Me.bnt_refresh.Location = New System.Drawing.Point(234, 7)
        Me.bnt_refresh.Name = "bnt_refresh"
        Me.bnt_refresh.Size = New System.Drawing.Size(75, 23)
        Me.bnt_refresh.TabIndex = 7
        Me.bnt_refresh.Text = "Refresh"
        Me.bnt_refresh.UseVisualStyleBackColor = True
        '
        'nud_svn
        '
        Me.nud_svn.Location = New System.Drawing.Point(103, 151)
        Me.nud_svn.Name = "nud_svn"
        Me.nud_svn.Size = New System.Drawing.Size(37, 20)
        Me.nud_svn.TabIndex = 6
        '
        'lbl_revision
        '
        Me.lbl_revision.AutoSize = True
        Me.lbl_revision.Location = New System.Drawing.Point(9, 151)
        Me.lbl_revision.Name = "lbl_revision"
        Me.lbl_revision.Size = New System.Drawing.Size(73, 13)
        Me.lbl_revision.TabIndex = 1
        Me.lbl_revision.Text = "SVN Revision"
        '
        'tbx_unid
        '
        Me.tbx_unid.Location = New System.Drawing.Point(102, 111)
        Me.tbx_unid.Name = "tbx_unid"
        Me.tbx_unid.Size = New System.Drawing.Size(121, 20)
        Me.tbx_unid.TabIndex = 5
        '
        'lbl_unid
        '
        Me.lbl_unid.AutoSize = True
        Me.lbl_unid.Location = New System.Drawing.Point(9, 118)
        Me.lbl_unid.Name = "lbl_unid"
        Me.lbl_unid.Size = New System.Drawing.Size(34, 13)
        Me.lbl_unid.TabIndex = 4
        Me.lbl_unid.Text = "UniID"
        '
        'cbx_hw
        '
        Me.cbx_hw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_hw.FormattingEnabled = True
        Me.cbx_hw.Items.AddRange(New Object() {"True", "False"})
        Me.cbx_hw.Location = New System.Drawing.Point(102, 78)
        Me.cbx_hw.MaxDropDownItems = 2
        Me.cbx_hw.Name = "cbx_hw"
        Me.cbx_hw.Size = New System.Drawing.Size(121, 21)
        Me.cbx_hw.TabIndex = 3
        '
        'lbl_hw
        '
        Me.lbl_hw.AutoSize = True
        Me.lbl_hw.Location = New System.Drawing.Point(9, 81)
        Me.lbl_hw.Name = "lbl_hw"
        Me.lbl_hw.Size = New System.Drawing.Size(81, 13)
        Me.lbl_hw.TabIndex = 2
        Me.lbl_hw.Text = "Send Hardware"
        '
        'cbx_first
        '
        Me.cbx_first.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_first.FormattingEnabled = True
        Me.cbx_first.Items.AddRange(New Object() {"True", "False"})
        Me.cbx_first.Location = New System.Drawing.Point(102, 41)
        Me.cbx_first.MaxDropDownItems = 2
        Me.cbx_first.Name = "cbx_first"
        Me.cbx_first.Size = New System.Drawing.Size(121, 21)
        Me.cbx_first.TabIndex = 1
        '
        'lbl_first
        '
        Me.lbl_first.AutoSize = True
        Me.lbl_first.Location = New System.Drawing.Point(6, 41)
        Me.lbl_first.Name = "lbl_first"
        Me.lbl_first.Size = New System.Drawing.Size(65, 13)
        Me.lbl_first.TabIndex = 0
        Me.lbl_first.Text = "First Launch"
        '
        'tp_log
        '
        Me.tp_log.Controls.Add(Me.rtbx_log)
        Me.tp_log.Location = New System.Drawing.Point(4, 22)
        Me.tp_log.Name = "tp_log"
        Me.tp_log.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_log.Size = New System.Drawing.Size(315, 392)
        Me.tp_log.TabIndex = 2
        Me.tp_log.Text = "Log"
        Me.tp_log.UseVisualStyleBackColor = True
        '
        'rtbx_log
        '
        Me.rtbx_log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbx_log.Location = New System.Drawing.Point(3, 3)
        Me.rtbx_log.Name = "rtbx_log"
        Me.rtbx_log.Size = New System.Drawing.Size(309, 386)
        Me.rtbx_log.TabIndex = 0
        Me.rtbx_log.Text = ""
        '
        'tp_network
        '
        Me.tp_network.Controls.Add(Me.rtbx_net_debug)
        Me.tp_network.Location = New System.Drawing.Point(4, 22)
        Me.tp_network.Name = "tp_network"
        Me.tp_network.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_network.Size = New System.Drawing.Size(315, 392)
        Me.tp_network.TabIndex = 0
        Me.tp_network.Text = "Network"
        Me.tp_network.UseVisualStyleBackColor = True
        '
        'rtbx_net_debug
        '
        Me.rtbx_net_debug.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbx_net_debug.Location = New System.Drawing.Point(3, 3)
        Me.rtbx_net_debug.Name = "rtbx_net_debug"
        Me.rtbx_net_debug.Size = New System.Drawing.Size(309, 386)
        Me.rtbx_net_debug.TabIndex = 0
        Me.rtbx_net_debug.Text = ""
        '
        'tp_serialise
        '
        Me.tp_serialise.Controls.Add(Me.rtbx_serial)
        Me.tp_serialise.Location = New System.Drawing.Point(4, 22)
        Me.tp_serialise.Name = "tp_serialise"
        Me.tp_serialise.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_serialise.Size = New System.Drawing.Size(315, 392)
        Me.tp_serialise.TabIndex = 3
        Me.tp_serialise.Text = "Serialise"
        Me.tp_serialise.UseVisualStyleBackColor = True
        '
        'rtbx_serial
        '
        Me.rtbx_serial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbx_serial.Location = New System.Drawing.Point(3, 3)
        Me.rtbx_serial.Name = "rtbx_serial"
        Me.rtbx_serial.Size = New System.Drawing.Size(309, 386)
        Me.rtbx_serial.TabIndex = 0
        Me.rtbx_serial.Text = ""
        '
        'tp_update
        '
        Me.tp_update.Controls.Add(Me.rtbx_update)
        Me.tp_update.Location = New System.Drawing.Point(4, 22)
        Me.tp_update.Name = "tp_update"
        Me.tp_update.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_update.Size = New System.Drawing.Size(315, 392)
        Me.tp_update.TabIndex = 4
        Me.tp_update.Text = "Update"
        Me.tp_update.UseVisualStyleBackColor = True
        '
        'rtbx_update
        '
        Me.rtbx_update.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbx_update.Location = New System.Drawing.Point(3, 3)
        Me.rtbx_update.Name = "rtbx_update"
        Me.rtbx_update.Size = New System.Drawing.Size(309, 386)
        Me.rtbx_update.TabIndex = 0
        Me.rtbx_update.Text = ""
        '
        'tp_gameInfos
        '
        Me.tp_gameInfos.Controls.Add(Me.rtbx_gameInfos)
        Me.tp_gameInfos.Location = New System.Drawing.Point(4, 22)
        Me.tp_gameInfos.Name = "tp_gameInfos"
        Me.tp_gameInfos.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_gameInfos.Size = New System.Drawing.Size(315, 392)
        Me.tp_gameInfos.TabIndex = 5
        Me.tp_gameInfos.Text = "Game Infos"
        Me.tp_gameInfos.UseVisualStyleBackColor = True
        '
        'rtbx_gameInfos
        '
        Me.rtbx_gameInfos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbx_gameInfos.Location = New System.Drawing.Point(3, 3)
        Me.rtbx_gameInfos.Name = "rtbx_gameInfos"
        Me.rtbx_gameInfos.Size = New System.Drawing.Size(309, 386)
        Me.rtbx_gameInfos.TabIndex = 0
        Me.rtbx_gameInfos.Text = ""
        '
        'frm_debug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 443)
        Me.Controls.Add(Me.tc_debug)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_debug"
        Me.Text = "Debug"
        Me.tc_debug.ResumeLayout(False)
        Me.tp_settings.ResumeLayout(False)
        Me.tp_settings.PerformLayout()
        CType(Me.nud_launcher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_svn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_log.ResumeLayout(False)
        Me.tp_network.ResumeLayout(False)
        Me.tp_serialise.ResumeLayout(False)
        Me.tp_update.ResumeLayout(False)
        Me.tp_gameInfos.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tc_debug As System.Windows.Forms.TabControl
    Friend WithEvents tp_network As System.Windows.Forms.TabPage
    Friend WithEvents tp_settings As System.Windows.Forms.TabPage
    Friend WithEvents rtbx_net_debug As System.Windows.Forms.RichTextBox
    Friend WithEvents cbx_first As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_first As System.Windows.Forms.Label
    Friend WithEvents lbl_hw As System.Windows.Forms.Label
    Friend WithEvents cbx_hw As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_unid As System.Windows.Forms.Label
    Friend WithEvents tbx_unid As System.Windows.Forms.TextBox
    Friend WithEvents lbl_revision As System.Windows.Forms.Label
    Friend WithEvents nud_svn As System.Windows.Forms.NumericUpDown
    Friend WithEvents bnt_refresh As System.Windows.Forms.Button
    Friend WithEvents tp_log As System.Windows.Forms.TabPage
    Friend WithEvents rtbx_log As System.Windows.Forms.RichTextBox
    Friend WithEvents tp_serialise As System.Windows.Forms.TabPage
    Friend WithEvents rtbx_serial As System.Windows.Forms.RichTextBox
    Friend WithEvents tp_update As System.Windows.Forms.TabPage
    Friend WithEvents rtbx_update As System.Windows.Forms.RichTextBox
    Friend WithEvents nud_launcher As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_rev_launcher As System.Windows.Forms.Label
    Friend WithEvents bnt_clear As System.Windows.Forms.Button
    Friend WithEvents lbl_udklm As System.Windows.Forms.Label
    Friend WithEvents cbx_udklm As System.Windows.Forms.ComboBox
    Friend WithEvents tp_gameInfos As System.Windows.Forms.TabPage
    Friend WithEvents rtbx_gameInfos As System.Windows.Forms.RichTextBox
End Class
