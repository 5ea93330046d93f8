<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistory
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
    Private mnuHistory As System.Windows.Forms.MainMenu

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mnuHistory = New System.Windows.Forms.MainMenu
        Me.mnuBack = New System.Windows.Forms.MenuItem
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuClear = New System.Windows.Forms.MenuItem
        Me.lvHistory = New System.Windows.Forms.ListView
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.Dice = New System.Windows.Forms.ColumnHeader
        Me.Result = New System.Windows.Forms.ColumnHeader
        Me.Sum = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblRollsCount = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDetails = New System.Windows.Forms.Label
        Me.sfdSaveHistory = New System.Windows.Forms.SaveFileDialog
        Me.mnuContext = New System.Windows.Forms.ContextMenu
        Me.mnuContext_Copy = New System.Windows.Forms.MenuItem
        Me.mnuContext_CopyAll = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'mnuHistory
        '
        Me.mnuHistory.MenuItems.Add(Me.mnuBack)
        Me.mnuHistory.MenuItems.Add(Me.mnuTools)
        '
        'mnuBack
        '
        Me.mnuBack.Text = "Назад"
        '
        'mnuTools
        '
        Me.mnuTools.MenuItems.Add(Me.mnuSave)
        Me.mnuTools.MenuItems.Add(Me.mnuClear)
        Me.mnuTools.Text = "Меню"
        '
        'mnuSave
        '
        Me.mnuSave.Text = "Сохранить..."
        '
        'mnuClear
        '
        Me.mnuClear.Text = "Очистить"
        '
        'lvHistory
        '
        Me.lvHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvHistory.Columns.Add(Me.ID)
        Me.lvHistory.Columns.Add(Me.Dice)
        Me.lvHistory.Columns.Add(Me.Result)
        Me.lvHistory.Columns.Add(Me.Sum)
        Me.lvHistory.ContextMenu = Me.mnuContext
        Me.lvHistory.FullRowSelect = True
        Me.lvHistory.Location = New System.Drawing.Point(0, 0)
        Me.lvHistory.Name = "lvHistory"
        Me.lvHistory.Size = New System.Drawing.Size(240, 218)
        Me.lvHistory.TabIndex = 0
        Me.lvHistory.View = System.Windows.Forms.View.Details
        '
        'ID
        '
        Me.ID.Text = "#"
        Me.ID.Width = 27
        '
        'Dice
        '
        Me.Dice.Text = "Бросок"
        Me.Dice.Width = 60
        '
        'Result
        '
        Me.Result.Text = "Результат"
        Me.Result.Width = 67
        '
        'Sum
        '
        Me.Sum.Text = "Сумма"
        Me.Sum.Width = 63
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(3, 251)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.Text = "Бросков:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRollsCount
        '
        Me.lblRollsCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRollsCount.Location = New System.Drawing.Point(70, 251)
        Me.lblRollsCount.Name = "lblRollsCount"
        Me.lblRollsCount.Size = New System.Drawing.Size(167, 13)
        Me.lblRollsCount.Text = "0"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(3, 221)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.Text = "Детали:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDetails
        '
        Me.lblDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDetails.Location = New System.Drawing.Point(70, 221)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(167, 28)
        '
        'sfdSaveHistory
        '
        Me.sfdSaveHistory.Filter = "Текстовый документ (*.txt)|*.txt"
        '
        'mnuContext
        '
        Me.mnuContext.MenuItems.Add(Me.mnuContext_Copy)
        Me.mnuContext.MenuItems.Add(Me.mnuContext_CopyAll)
        '
        'mnuContext_Copy
        '
        Me.mnuContext_Copy.Text = "Копировать результат"
        '
        'mnuContext_CopyAll
        '
        Me.mnuContext_CopyAll.Text = "Копировать все"
        '
        'frmHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblRollsCount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvHistory)
        Me.Menu = Me.mnuHistory
        Me.Name = "frmHistory"
        Me.Text = "Dice Mobile: История"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mnuBack As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClear As System.Windows.Forms.MenuItem
    Friend WithEvents lvHistory As System.Windows.Forms.ListView
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Dice As System.Windows.Forms.ColumnHeader
    Friend WithEvents Result As System.Windows.Forms.ColumnHeader
    Friend WithEvents Sum As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblRollsCount As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDetails As System.Windows.Forms.Label
    Friend WithEvents sfdSaveHistory As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuContext_Copy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuContext_CopyAll As System.Windows.Forms.MenuItem
End Class
