<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHypercalc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mnuMain As System.Windows.Forms.MainMenu

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mnuMain = New System.Windows.Forms.MainMenu()
        Me.mnuBack = New System.Windows.Forms.MenuItem()
        Me.mnuCopy = New System.Windows.Forms.MenuItem()
        Me.mnuCopy_Days = New System.Windows.Forms.MenuItem()
        Me.mnuCopy_HHMMSS = New System.Windows.Forms.MenuItem()
        Me.txtHyperspeed = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSpeed = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRange = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTime_Days = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTime_HHMMSS = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.Add(Me.mnuBack)
        Me.mnuMain.MenuItems.Add(Me.mnuCopy)
        '
        'mnuBack
        '
        Me.mnuBack.Text = "Назад"
        '
        'mnuCopy
        '
        Me.mnuCopy.MenuItems.Add(Me.mnuCopy_Days)
        Me.mnuCopy.MenuItems.Add(Me.mnuCopy_HHMMSS)
        Me.mnuCopy.Text = "Копировать"
        '
        'mnuCopy_Days
        '
        Me.mnuCopy_Days.Text = "Сутки"
        '
        'mnuCopy_HHMMSS
        '
        Me.mnuCopy_HHMMSS.Text = "ЧЧ:ММ:СС"
        '
        'txtHyperspeed
        '
        Me.txtHyperspeed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHyperspeed.Location = New System.Drawing.Point(4, 52)
        Me.txtHyperspeed.Name = "txtHyperspeed"
        Me.txtHyperspeed.Size = New System.Drawing.Size(232, 21)
        Me.txtHyperspeed.TabIndex = 6
        Me.txtHyperspeed.Text = "0"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(4, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 15)
        Me.Label2.Text = "Гиперскорость, Vax:"
        '
        'txtSpeed
        '
        Me.txtSpeed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpeed.Location = New System.Drawing.Point(4, 94)
        Me.txtSpeed.Name = "txtSpeed"
        Me.txtSpeed.Size = New System.Drawing.Size(232, 21)
        Me.txtSpeed.TabIndex = 9
        Me.txtSpeed.Text = "0"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(4, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 15)
        Me.Label1.Text = "Скорость, c:"
        '
        'txtRange
        '
        Me.txtRange.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRange.Location = New System.Drawing.Point(4, 136)
        Me.txtRange.Name = "txtRange"
        Me.txtRange.Size = New System.Drawing.Size(232, 21)
        Me.txtRange.TabIndex = 12
        Me.txtRange.Text = "0"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(4, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 15)
        Me.Label3.Text = "Расстояние, свг:"
        '
        'txtTime_Days
        '
        Me.txtTime_Days.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTime_Days.Enabled = False
        Me.txtTime_Days.Location = New System.Drawing.Point(4, 178)
        Me.txtTime_Days.Name = "txtTime_Days"
        Me.txtTime_Days.Size = New System.Drawing.Size(232, 21)
        Me.txtTime_Days.TabIndex = 15
        Me.txtTime_Days.Text = "0"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(4, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(232, 15)
        Me.Label4.Text = "Время:"
        '
        'txtTime_HHMMSS
        '
        Me.txtTime_HHMMSS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTime_HHMMSS.Enabled = False
        Me.txtTime_HHMMSS.Location = New System.Drawing.Point(4, 205)
        Me.txtTime_HHMMSS.Name = "txtTime_HHMMSS"
        Me.txtTime_HHMMSS.Size = New System.Drawing.Size(232, 21)
        Me.txtTime_HHMMSS.TabIndex = 17
        Me.txtTime_HHMMSS.Text = "0"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.SystemColors.MenuText
        Me.Label5.Location = New System.Drawing.Point(0, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(240, 1)
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(4, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(232, 18)
        Me.Label6.Text = "Расчет времени полета"
        '
        'frmHypercalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTime_HHMMSS)
        Me.Controls.Add(Me.txtTime_Days)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtRange)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSpeed)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtHyperspeed)
        Me.Controls.Add(Me.Label2)
        Me.Menu = Me.mnuMain
        Me.MinimizeBox = False
        Me.Name = "frmHypercalc"
        Me.Text = "Гиперпривод"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtHyperspeed As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRange As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTime_Days As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTime_HHMMSS As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mnuBack As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy_Days As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy_HHMMSS As System.Windows.Forms.MenuItem
End Class
