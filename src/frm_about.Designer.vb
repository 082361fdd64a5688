<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_about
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_about))
        Me.lbl_lanvania = New System.Windows.Forms.Label()
        Me.lbl_conditions = New System.Windows.Forms.Label()
        Me.tbx_conditions = New System.Windows.Forms.TextBox()
        Me.lbl_version = New System.Windows.Forms.Label()
        Me.lbl_copyright = New System.Windows.Forms.Label()
        Me.tt_global = New System.Windows.Forms.ToolTip(Me.components)
        Me.pbx_snl = New System.Windows.Forms.PictureBox()
        Me.pbx_phoenix = New System.Windows.Forms.PictureBox()
        Me.pbx_udk = New System.Windows.Forms.PictureBox()
        Me.pbx_cerulean = New System.Windows.Forms.PictureBox()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.lnklbl_updatesyst = New System.Windows.Forms.LinkLabel()
        Me.pbx_licence = New System.Windows.Forms.PictureBox()
        CType(Me.pbx_snl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_phoenix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_udk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_cerulean, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_licence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_lanvania
        '
        Me.lbl_lanvania.AutoSize = True
        Me.lbl_lanvania.Location = New System.Drawing.Point(76, 109)
        Me.lbl_lanvania.Name = "lbl_lanvania"
        Me.lbl_lanvania.Size = New System.Drawing.Size(174, 13)
        Me.lbl_lanvania.TabIndex = 1
        Me.lbl_lanvania.Text = "Demo Guild, All right reserved"
        Me.lbl_lanvania.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_conditions
        '
        Me.lbl_conditions.AutoSize = True
        Me.lbl_conditions.Location = New System.Drawing.Point(13, 146)
        Me.lbl_conditions.Name = "lbl_conditions"
        Me.lbl_conditions.Size = New System.Drawing.Size(74, 13)
        Me.lbl_conditions.TabIndex = 2
        Me.lbl_conditions.Text = "Terms of use :"
        '
        'tbx_conditions
        '
        Me.tbx_conditions.Location = New System.Drawing.Point(13, 163)
        Me.tbx_conditions.Multiline = True
        Me.tbx_conditions.Name = "tbx_conditions"
        Me.tbx_conditions.ReadOnly = True
        Me.tbx_conditions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbx_conditions.Size = New System.Drawing.Size(502, 151)
        Me.tbx_conditions.TabIndex = 3
        Me.tbx_conditions.Text = resources.GetString("tbx_conditions.Text")
        '
        'lbl_version
        '
        Me.lbl_version.Location = New System.Drawing.Point(105, 413)
        Me.lbl_version.Name = "lbl_version"
        Me.lbl_version.Size = New System.Drawing.Size(349, 23)
        Me.lbl_version.TabIndex = 7
        Me.lbl_version.Text = "Version"
        Me.lbl_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_copyright
        '
        Me.lbl_copyright.AutoSize = True
        Me.lbl_copyright.Location = New System.Drawing.Point(139, 132)
        Me.lbl_copyright.Name = "lbl_copyright"
        Me.lbl_copyright.Size = New System.Drawing.Size(51, 13)
        Me.lbl_copyright.TabIndex = 8
        Me.lbl_copyright.Text = "Copyright"
        Me.lbl_copyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbx_snl
        '
        Me.pbx_snl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbx_snl.Image = CType(resources.GetObject("pbx_snl.Image"), System.Drawing.Image)
        Me.pbx_snl.Location = New System.Drawing.Point(201, 340)
        Me.pbx_snl.Name = "pbx_snl"
        Me.pbx_snl.Size = New System.Drawing.Size(137, 67)
        Me.pbx_snl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_snl.TabIndex = 6
        Me.pbx_snl.TabStop = False
        Me.tt_global.SetToolTip(Me.pbx_snl, "Stargate No Limits")
        '
        'pbx_phoenix
        '
        Me.pbx_phoenix.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pbx_phoenix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbx_phoenix.Image = My.Resources.Resources.LOGO_blanchd2
        Me.pbx_phoenix.Location = New System.Drawing.Point(16, 340)
        Me.pbx_phoenix.Name = "pbx_phoenix"
        Me.pbx_phoenix.Size = New System.Drawing.Size(174, 67)
        Me.pbx_phoenix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_phoenix.TabIndex = 5
        Me.pbx_phoenix.TabStop = False
        Me.tt_global.SetToolTip(Me.pbx_phoenix, "Phoenix Interactive")
        '
        'pbx_udk
        '
        Me.pbx_udk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbx_udk.Image = CType(resources.GetObject("pbx_udk.Image"), System.Drawing.Image)
        Me.pbx_udk.Location = New System.Drawing.Point(326, 22)
        Me.pbx_udk.Name = "pbx_udk"
        Me.pbx_udk.Size = New System.Drawing.Size(103, 67)
        Me.pbx_udk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_udk.TabIndex = 4
        Me.pbx_udk.TabStop = False
        Me.tt_global.SetToolTip(Me.pbx_udk, "UDK")
        '
        'pbx_cerulean
        '
        Me.pbx_cerulean.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbx_cerulean.Image = My.Resources.Resources.logoceruleansmall
        Me.pbx_cerulean.Location = New System.Drawing.Point(350, 340)
        Me.pbx_cerulean.Name = "pbx_cerulean"
        Me.pbx_cerulean.Size = New System.Drawing.Size(165, 67)
        Me.pbx_cerulean.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_cerulean.TabIndex = 10
        Me.pbx_cerulean.TabStop = False
        Me.tt_global.SetToolTip(Me.pbx_cerulean, "Stargate No Limits")
        '
        'pbx_logo
        '
        Me.pbx_logo.Image = My.Resources.Resources.logo_trans
        Me.pbx_logo.Location = New System.Drawing.Point(63, 12)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(204, 94)
        Me.pbx_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_logo.TabIndex = 0
        Me.pbx_logo.TabStop = False
        '
        'lnklbl_updatesyst
        '
        Me.lnklbl_updatesyst.AutoSize = True
        Me.lnklbl_updatesyst.Location = New System.Drawing.Point(187, 446)
        Me.lnklbl_updatesyst.Name = "lnklbl_updatesyst"
        Me.lnklbl_updatesyst.Size = New System.Drawing.Size(162, 13)
        Me.lnklbl_updatesyst.TabIndex = 9
        Me.lnklbl_updatesyst.TabStop = True
        Me.lnklbl_updatesyst.Text = "Update System QtUpdateSystem"
        '
        'pbx_licence
        '
        Me.pbx_licence.Image = My.Resources.Resources.cc
        Me.pbx_licence.Location = New System.Drawing.Point(336, 114)
        Me.pbx_licence.Name = "pbx_licence"
        Me.pbx_licence.Size = New System.Drawing.Size(88, 31)
        Me.pbx_licence.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbx_licence.TabIndex = 11
        Me.pbx_licence.TabStop = False
        '
        'frm_about
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 481)
        Me.Controls.Add(Me.pbx_licence)
        Me.Controls.Add(Me.pbx_cerulean)
        Me.Controls.Add(Me.lnklbl_updatesyst)
        Me.Controls.Add(Me.lbl_copyright)
        Me.Controls.Add(Me.lbl_version)
        Me.Controls.Add(Me.pbx_snl)
        Me.Controls.Add(Me.pbx_phoenix)
        Me.Controls.Add(Me.pbx_udk)
        Me.Controls.Add(Me.tbx_conditions)
        Me.Controls.Add(Me.lbl_conditions)
        Me.Controls.Add(Me.lbl_lanvania)
        Me.Controls.Add(Me.pbx_logo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_about"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A Propos"
        CType(Me.pbx_snl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_phoenix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_udk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_cerulean, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_licence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_lanvania As System.Windows.Forms.Label
    Friend WithEvents lbl_conditions As System.Windows.Forms.Label
    Friend WithEvents tbx_conditions As System.Windows.Forms.TextBox
    Friend WithEvents pbx_udk As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_phoenix As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_snl As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents lbl_copyright As System.Windows.Forms.Label
    Friend WithEvents tt_global As System.Windows.Forms.ToolTip
    Friend WithEvents lnklbl_updatesyst As System.Windows.Forms.LinkLabel
    Friend WithEvents pbx_cerulean As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_licence As System.Windows.Forms.PictureBox
End Class
