<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblAppName = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.txtAppInfo = New System.Windows.Forms.TextBox()
        Me.imgAppLogo = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'imgLogo
        '
        Me.imgLogo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgLogo.Location = New System.Drawing.Point(6, 3)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(230, 21)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(3, 81)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(234, 15)
        Me.lblVersion.Text = "%AppVersion%"
        '
        'lblAppName
        '
        Me.lblAppName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAppName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAppName.Location = New System.Drawing.Point(6, 48)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(234, 16)
        Me.lblAppName.Text = "%AppName%"
        Me.lblAppName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCompany
        '
        Me.lblCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCompany.Location = New System.Drawing.Point(3, 33)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(234, 15)
        Me.lblCompany.Text = "%CompanyName%"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtAppInfo
        '
        Me.txtAppInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAppInfo.Location = New System.Drawing.Point(6, 102)
        Me.txtAppInfo.Multiline = True
        Me.txtAppInfo.Name = "txtAppInfo"
        Me.txtAppInfo.ReadOnly = True
        Me.txtAppInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAppInfo.Size = New System.Drawing.Size(230, 163)
        Me.txtAppInfo.TabIndex = 6
        Me.txtAppInfo.Text = "%AppInfo%"
        '
        'imgAppLogo
        '
        Me.imgAppLogo.Location = New System.Drawing.Point(6, 30)
        Me.imgAppLogo.Name = "imgAppLogo"
        Me.imgAppLogo.Size = New System.Drawing.Size(32, 34)
        Me.imgAppLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.imgAppLogo)
        Me.Controls.Add(Me.txtAppInfo)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.lblAppName)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.imgLogo)
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.Text = "О программе"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblAppName As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents txtAppInfo As System.Windows.Forms.TextBox
    Friend WithEvents imgAppLogo As System.Windows.Forms.PictureBox
End Class
