<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer
    Private mnuSoftkeys As System.Windows.Forms.MainMenu

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms.
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuSoftkeys = New System.Windows.Forms.MainMenu()
        Me.mnuRoll = New System.Windows.Forms.MenuItem()
        Me.mnuTools = New System.Windows.Forms.MenuItem()
        Me.mnuHistory = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuComplexd100 = New System.Windows.Forms.MenuItem()
        Me.mnuTools_SaveMode = New System.Windows.Forms.MenuItem()
        Me.mnuTools_Clear = New System.Windows.Forms.MenuItem()
        Me.mnuMore = New System.Windows.Forms.MenuItem()
        Me.mnuMore_Damage = New System.Windows.Forms.MenuItem()
        Me.mnuMore_Laser = New System.Windows.Forms.MenuItem()
        Me.mnuMore_Hypercalc = New System.Windows.Forms.MenuItem()
        Me.mnuMore_Xaccuracy = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.mnuTools_About = New System.Windows.Forms.MenuItem()
        Me.mnuTools_Exit = New System.Windows.Forms.MenuItem()
        Me.pnlIndicators = New System.Windows.Forms.Panel()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.cbSaveMode = New System.Windows.Forms.CheckBox()
        Me.imgClear = New System.Windows.Forms.PictureBox()
        Me.lblDice = New System.Windows.Forms.Label()
        Me.lblSum = New System.Windows.Forms.Label()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tpSimple = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbDice = New System.Windows.Forms.ComboBox()
        Me.imgDice = New System.Windows.Forms.PictureBox()
        Me.tpFormula = New System.Windows.Forms.TabPage()
        Me.pbDiceSmall = New System.Windows.Forms.PictureBox()
        Me.lblFormulaHelp = New System.Windows.Forms.Label()
        Me.cbDices = New System.Windows.Forms.ComboBox()
        Me.udRollMultiplier = New System.Windows.Forms.NumericUpDown()
        Me.udDiceCount = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.udDiceMultiplier = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.udRollModifier = New System.Windows.Forms.NumericUpDown()
        Me.tpChance = New System.Windows.Forms.TabPage()
        Me.lblRollChanceHelp = New System.Windows.Forms.Label()
        Me.txtChance = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ilDices = New System.Windows.Forms.ImageList()
        Me.mnuCopy = New System.Windows.Forms.MenuItem()
        Me.pnlIndicators.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tpSimple.SuspendLayout()
        Me.tpFormula.SuspendLayout()
        Me.tpChance.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuSoftkeys
        '
        Me.mnuSoftkeys.MenuItems.Add(Me.mnuRoll)
        Me.mnuSoftkeys.MenuItems.Add(Me.mnuTools)
        '
        'mnuRoll
        '
        Me.mnuRoll.Text = "Бросок"
        '
        'mnuTools
        '
        Me.mnuTools.MenuItems.Add(Me.mnuCopy)
        Me.mnuTools.MenuItems.Add(Me.mnuHistory)
        Me.mnuTools.MenuItems.Add(Me.MenuItem1)
        Me.mnuTools.MenuItems.Add(Me.mnuComplexd100)
        Me.mnuTools.MenuItems.Add(Me.mnuTools_SaveMode)
        Me.mnuTools.MenuItems.Add(Me.mnuTools_Clear)
        Me.mnuTools.MenuItems.Add(Me.mnuMore)
        Me.mnuTools.MenuItems.Add(Me.MenuItem3)
        Me.mnuTools.MenuItems.Add(Me.mnuTools_About)
        Me.mnuTools.MenuItems.Add(Me.mnuTools_Exit)
        Me.mnuTools.Text = "Меню"
        '
        'mnuHistory
        '
        Me.mnuHistory.Text = "История"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'mnuComplexd100
        '
        Me.mnuComplexd100.Text = "d100 как 2d10"
        '
        'mnuTools_SaveMode
        '
        Me.mnuTools_SaveMode.Text = "Суммировать"
        '
        'mnuTools_Clear
        '
        Me.mnuTools_Clear.Text = "Очистить"
        '
        'mnuMore
        '
        Me.mnuMore.MenuItems.Add(Me.mnuMore_Damage)
        Me.mnuMore.MenuItems.Add(Me.mnuMore_Laser)
        Me.mnuMore.MenuItems.Add(Me.mnuMore_Hypercalc)
        Me.mnuMore.MenuItems.Add(Me.mnuMore_Xaccuracy)
        Me.mnuMore.Text = "Дополнительно"
        '
        'mnuMore_Damage
        '
        Me.mnuMore_Damage.Text = "Урон снаряда"
        '
        'mnuMore_Laser
        '
        Me.mnuMore_Laser.Text = "Урон лазера"
        '
        'mnuMore_Hypercalc
        '
        Me.mnuMore_Hypercalc.Text = "Гиперпривод"
        '
        'mnuMore_Xaccuracy
        '
        Me.mnuMore_Xaccuracy.Enabled = False
        Me.mnuMore_Xaccuracy.Text = "X-привод"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'mnuTools_About
        '
        Me.mnuTools_About.Text = "О программе"
        '
        'mnuTools_Exit
        '
        Me.mnuTools_Exit.Text = "Выход"
        '
        'pnlIndicators
        '
        Me.pnlIndicators.BackColor = System.Drawing.Color.Transparent
        Me.pnlIndicators.Controls.Add(Me.lblLine)
        Me.pnlIndicators.Controls.Add(Me.cbSaveMode)
        Me.pnlIndicators.Controls.Add(Me.imgClear)
        Me.pnlIndicators.Controls.Add(Me.lblDice)
        Me.pnlIndicators.Controls.Add(Me.lblSum)
        Me.pnlIndicators.Controls.Add(Me.lblResult)
        Me.pnlIndicators.Location = New System.Drawing.Point(0, 0)
        Me.pnlIndicators.Name = "pnlIndicators"
        Me.pnlIndicators.Size = New System.Drawing.Size(240, 36)
        '
        'lblLine
        '
        Me.lblLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLine.BackColor = System.Drawing.SystemColors.MenuText
        Me.lblLine.Location = New System.Drawing.Point(0, 35)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(240, 1)
        '
        'cbSaveMode
        '
        Me.cbSaveMode.Location = New System.Drawing.Point(136, 11)
        Me.cbSaveMode.Name = "cbSaveMode"
        Me.cbSaveMode.Size = New System.Drawing.Size(36, 22)
        Me.cbSaveMode.TabIndex = 21
        Me.cbSaveMode.Text = "Σ"
        '
        'imgClear
        '
        Me.imgClear.Location = New System.Drawing.Point(4, 3)
        Me.imgClear.Name = "imgClear"
        Me.imgClear.Size = New System.Drawing.Size(60, 30)
        Me.imgClear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lblDice
        '
        Me.lblDice.BackColor = System.Drawing.Color.Transparent
        Me.lblDice.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblDice.ForeColor = System.Drawing.SystemColors.MenuText
        Me.lblDice.Location = New System.Drawing.Point(72, 0)
        Me.lblDice.Name = "lblDice"
        Me.lblDice.Size = New System.Drawing.Size(68, 13)
        Me.lblDice.Text = "d6"
        '
        'lblSum
        '
        Me.lblSum.BackColor = System.Drawing.Color.Transparent
        Me.lblSum.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblSum.ForeColor = System.Drawing.SystemColors.MenuText
        Me.lblSum.Location = New System.Drawing.Point(172, 11)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(59, 22)
        Me.lblSum.Text = "0"
        Me.lblSum.Visible = False
        '
        'lblResult
        '
        Me.lblResult.BackColor = System.Drawing.Color.Transparent
        Me.lblResult.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblResult.Location = New System.Drawing.Point(73, 11)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(67, 22)
        Me.lblResult.Text = "0"
        '
        'tabMain
        '
        Me.tabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabMain.Controls.Add(Me.tpSimple)
        Me.tabMain.Controls.Add(Me.tpFormula)
        Me.tabMain.Controls.Add(Me.tpChance)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.None
        Me.tabMain.Location = New System.Drawing.Point(0, 36)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(240, 232)
        Me.tabMain.TabIndex = 15
        '
        'tpSimple
        '
        Me.tpSimple.AutoScroll = True
        Me.tpSimple.Controls.Add(Me.Label3)
        Me.tpSimple.Controls.Add(Me.Label2)
        Me.tpSimple.Controls.Add(Me.cbDice)
        Me.tpSimple.Controls.Add(Me.imgDice)
        Me.tpSimple.Location = New System.Drawing.Point(0, 0)
        Me.tpSimple.Name = "tpSimple"
        Me.tpSimple.Size = New System.Drawing.Size(240, 209)
        Me.tpSimple.Text = "Простой бросок"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 18)
        Me.Label3.Text = "Этот дайс?"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 18)
        Me.Label2.Text = "Количество граней:"
        '
        'cbDice
        '
        Me.cbDice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbDice.DisplayMember = "6"
        Me.cbDice.Items.Add("2")
        Me.cbDice.Items.Add("3")
        Me.cbDice.Items.Add("4")
        Me.cbDice.Items.Add("6")
        Me.cbDice.Items.Add("8")
        Me.cbDice.Items.Add("10")
        Me.cbDice.Items.Add("12")
        Me.cbDice.Items.Add("20")
        Me.cbDice.Items.Add("100")
        Me.cbDice.Location = New System.Drawing.Point(4, 24)
        Me.cbDice.Name = "cbDice"
        Me.cbDice.Size = New System.Drawing.Size(232, 22)
        Me.cbDice.TabIndex = 25
        '
        'imgDice
        '
        Me.imgDice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgDice.Location = New System.Drawing.Point(4, 73)
        Me.imgDice.Name = "imgDice"
        Me.imgDice.Size = New System.Drawing.Size(232, 32)
        Me.imgDice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'tpFormula
        '
        Me.tpFormula.AutoScroll = True
        Me.tpFormula.Controls.Add(Me.pbDiceSmall)
        Me.tpFormula.Controls.Add(Me.lblFormulaHelp)
        Me.tpFormula.Controls.Add(Me.cbDices)
        Me.tpFormula.Controls.Add(Me.udRollMultiplier)
        Me.tpFormula.Controls.Add(Me.udDiceCount)
        Me.tpFormula.Controls.Add(Me.Label7)
        Me.tpFormula.Controls.Add(Me.Label6)
        Me.tpFormula.Controls.Add(Me.udDiceMultiplier)
        Me.tpFormula.Controls.Add(Me.Label5)
        Me.tpFormula.Controls.Add(Me.Label8)
        Me.tpFormula.Controls.Add(Me.udRollModifier)
        Me.tpFormula.Location = New System.Drawing.Point(0, 0)
        Me.tpFormula.Name = "tpFormula"
        Me.tpFormula.Size = New System.Drawing.Size(240, 209)
        Me.tpFormula.Text = "Формула"
        '
        'pbDiceSmall
        '
        Me.pbDiceSmall.Location = New System.Drawing.Point(83, 23)
        Me.pbDiceSmall.Name = "pbDiceSmall"
        Me.pbDiceSmall.Size = New System.Drawing.Size(18, 18)
        Me.pbDiceSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lblFormulaHelp
        '
        Me.lblFormulaHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFormulaHelp.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblFormulaHelp.Location = New System.Drawing.Point(4, 183)
        Me.lblFormulaHelp.Name = "lblFormulaHelp"
        Me.lblFormulaHelp.Size = New System.Drawing.Size(232, 26)
        Me.lblFormulaHelp.Text = "{Help string}"
        Me.lblFormulaHelp.Visible = False
        '
        'cbDices
        '
        Me.cbDices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbDices.DisplayMember = "6"
        Me.cbDices.Items.Add("2")
        Me.cbDices.Items.Add("3")
        Me.cbDices.Items.Add("4")
        Me.cbDices.Items.Add("6")
        Me.cbDices.Items.Add("8")
        Me.cbDices.Items.Add("10")
        Me.cbDices.Items.Add("12")
        Me.cbDices.Items.Add("20")
        Me.cbDices.Items.Add("100")
        Me.cbDices.Location = New System.Drawing.Point(106, 21)
        Me.cbDices.Name = "cbDices"
        Me.cbDices.Size = New System.Drawing.Size(130, 22)
        Me.cbDices.TabIndex = 24
        '
        'udRollMultiplier
        '
        Me.udRollMultiplier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.udRollMultiplier.Location = New System.Drawing.Point(4, 158)
        Me.udRollMultiplier.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udRollMultiplier.Name = "udRollMultiplier"
        Me.udRollMultiplier.Size = New System.Drawing.Size(232, 22)
        Me.udRollMultiplier.TabIndex = 27
        Me.udRollMultiplier.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udDiceCount
        '
        Me.udDiceCount.Location = New System.Drawing.Point(4, 21)
        Me.udDiceCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDiceCount.Name = "udDiceCount"
        Me.udDiceCount.Size = New System.Drawing.Size(74, 22)
        Me.udDiceCount.TabIndex = 23
        Me.udDiceCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Location = New System.Drawing.Point(4, 137)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(232, 18)
        Me.Label7.Text = "Множитель броска:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(232, 18)
        Me.Label6.Text = "Количество дайсов и граней:"
        '
        'udDiceMultiplier
        '
        Me.udDiceMultiplier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.udDiceMultiplier.Location = New System.Drawing.Point(4, 66)
        Me.udDiceMultiplier.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDiceMultiplier.Name = "udDiceMultiplier"
        Me.udDiceMultiplier.Size = New System.Drawing.Size(232, 22)
        Me.udDiceMultiplier.TabIndex = 26
        Me.udDiceMultiplier.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Location = New System.Drawing.Point(4, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 18)
        Me.Label5.Text = "Добавить к броску:"
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Location = New System.Drawing.Point(4, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(232, 18)
        Me.Label8.Text = "Множитель каждого дайса:"
        '
        'udRollModifier
        '
        Me.udRollModifier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.udRollModifier.Location = New System.Drawing.Point(4, 112)
        Me.udRollModifier.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udRollModifier.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.udRollModifier.Name = "udRollModifier"
        Me.udRollModifier.Size = New System.Drawing.Size(232, 22)
        Me.udRollModifier.TabIndex = 25
        '
        'tpChance
        '
        Me.tpChance.AutoScroll = True
        Me.tpChance.Controls.Add(Me.lblRollChanceHelp)
        Me.tpChance.Controls.Add(Me.txtChance)
        Me.tpChance.Controls.Add(Me.Label1)
        Me.tpChance.Location = New System.Drawing.Point(0, 0)
        Me.tpChance.Name = "tpChance"
        Me.tpChance.Size = New System.Drawing.Size(232, 206)
        Me.tpChance.Text = "Вероятность"
        '
        'lblRollChanceHelp
        '
        Me.lblRollChanceHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRollChanceHelp.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblRollChanceHelp.Location = New System.Drawing.Point(8, 41)
        Me.lblRollChanceHelp.Name = "lblRollChanceHelp"
        Me.lblRollChanceHelp.Size = New System.Drawing.Size(217, 49)
        Me.lblRollChanceHelp.Text = "{Help sting}"
        Me.lblRollChanceHelp.Visible = False
        '
        'txtChance
        '
        Me.txtChance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChance.Location = New System.Drawing.Point(8, 17)
        Me.txtChance.Name = "txtChance"
        Me.txtChance.Size = New System.Drawing.Size(217, 21)
        Me.txtChance.TabIndex = 3
        Me.txtChance.Text = "50"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 16)
        Me.Label1.Text = "Вероятность события, %:"
        '
        'ilDices
        '
        Me.ilDices.ImageSize = New System.Drawing.Size(16, 16)
        '
        'mnuCopy
        '
        Me.mnuCopy.Text = "Копировать"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.pnlIndicators)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuSoftkeys
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Dice Mobile"
        Me.pnlIndicators.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tpSimple.ResumeLayout(False)
        Me.tpFormula.ResumeLayout(False)
        Me.tpChance.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mnuHistory As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools_SaveMode As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents pnlIndicators As System.Windows.Forms.Panel
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents mnuTools_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools_About As System.Windows.Forms.MenuItem
    Friend WithEvents lblDice As System.Windows.Forms.Label
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tpSimple As System.Windows.Forms.TabPage
    Friend WithEvents cbSaveMode As System.Windows.Forms.CheckBox
    Friend WithEvents tpFormula As System.Windows.Forms.TabPage
    Friend WithEvents cbDices As System.Windows.Forms.ComboBox
    Friend WithEvents udRollMultiplier As System.Windows.Forms.NumericUpDown
    Friend WithEvents udDiceCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents udDiceMultiplier As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents udRollModifier As System.Windows.Forms.NumericUpDown
    Friend WithEvents imgClear As System.Windows.Forms.PictureBox
    Friend WithEvents tpChance As System.Windows.Forms.TabPage
    Friend WithEvents txtChance As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuRoll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents lblRollChanceHelp As System.Windows.Forms.Label
    Friend WithEvents lblFormulaHelp As System.Windows.Forms.Label
    Friend WithEvents ilDices As System.Windows.Forms.ImageList
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbDice As System.Windows.Forms.ComboBox
    Friend WithEvents imgDice As System.Windows.Forms.PictureBox
    Friend WithEvents mnuMore As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMore_Damage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMore_Hypercalc As System.Windows.Forms.MenuItem
    Friend WithEvents mnuComplexd100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMore_Xaccuracy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMore_Laser As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pbDiceSmall As System.Windows.Forms.PictureBox
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
End Class
