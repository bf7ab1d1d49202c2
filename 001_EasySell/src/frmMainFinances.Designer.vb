<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainFinances
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.СменитьМодульToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПродажиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СкладToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.АукционыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СтатистикаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.АдминистрированиеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnRangeFinance = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRangeReward = New System.Windows.Forms.ToolStripButton()
        Me.btnPreviewReward = New System.Windows.Forms.ToolStripButton()
        Me.btnPrintReward = New System.Windows.Forms.ToolStripButton()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СменитьМодульToolStripMenuItem, Me.ToolStripSeparator33, Me.mnuQuit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(48, 20)
        Me.mnuFile.Text = "Файл"
        '
        'СменитьМодульToolStripMenuItem
        '
        Me.СменитьМодульToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПродажиToolStripMenuItem, Me.СкладToolStripMenuItem, Me.АукционыToolStripMenuItem, Me.СтатистикаToolStripMenuItem, Me.АдминистрированиеToolStripMenuItem})
        Me.СменитьМодульToolStripMenuItem.Name = "СменитьМодульToolStripMenuItem"
        Me.СменитьМодульToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.СменитьМодульToolStripMenuItem.Text = "Модули"
        '
        'ПродажиToolStripMenuItem
        '
        Me.ПродажиToolStripMenuItem.Name = "ПродажиToolStripMenuItem"
        Me.ПродажиToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ПродажиToolStripMenuItem.Text = "Продажи"
        '
        'СкладToolStripMenuItem
        '
        Me.СкладToolStripMenuItem.Name = "СкладToolStripMenuItem"
        Me.СкладToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.СкладToolStripMenuItem.Text = "Склад"
        '
        'АукционыToolStripMenuItem
        '
        Me.АукционыToolStripMenuItem.Name = "АукционыToolStripMenuItem"
        Me.АукционыToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.АукционыToolStripMenuItem.Text = "Аукционы"
        '
        'СтатистикаToolStripMenuItem
        '
        Me.СтатистикаToolStripMenuItem.Name = "СтатистикаToolStripMenuItem"
        Me.СтатистикаToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.СтатистикаToolStripMenuItem.Text = "Статистика"
        '
        'АдминистрированиеToolStripMenuItem
        '
        Me.АдминистрированиеToolStripMenuItem.Name = "АдминистрированиеToolStripMenuItem"
        Me.АдминистрированиеToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.АдминистрированиеToolStripMenuItem.Text = "Администрирование"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(149, 6)
        '
        'mnuQuit
        '
        Me.mnuQuit.Name = "mnuQuit"
        Me.mnuQuit.Size = New System.Drawing.Size(152, 22)
        Me.mnuQuit.Text = "Выход"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnRangeFinance, Me.ToolStripSeparator1, Me.btnRangeReward, Me.btnPreviewReward, Me.btnPrintReward})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnRangeFinance
        '
        Me.btnRangeFinance.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnRangeFinance.Name = "btnRangeFinance"
        Me.btnRangeFinance.Size = New System.Drawing.Size(150, 22)
        Me.btnRangeFinance.Text = "Выручка по филиалам..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnRangeReward
        '
        Me.btnRangeReward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnRangeReward.Name = "btnRangeReward"
        Me.btnRangeReward.Size = New System.Drawing.Size(190, 22)
        Me.btnRangeReward.Text = "Вознаграждение сотрудников..."
        '
        'btnPreviewReward
        '
        Me.btnPreviewReward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnPreviewReward.Name = "btnPreviewReward"
        Me.btnPreviewReward.Size = New System.Drawing.Size(65, 22)
        Me.btnPreviewReward.Text = "Просмотр"
        '
        'btnPrintReward
        '
        Me.btnPrintReward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnPrintReward.Name = "btnPrintReward"
        Me.btnPrintReward.Size = New System.Drawing.Size(46, 22)
        Me.btnPrintReward.Text = "Печать"
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView3.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.HideSelection = False
        Me.ListView3.Location = New System.Drawing.Point(0, 49)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(784, 200)
        Me.ListView3.TabIndex = 0
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "№"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Филиал"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Продажи товаров"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Продажи услуг"
        Me.ColumnHeader4.Width = 120
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(0, 249)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(784, 312)
        Me.ListView2.TabIndex = 1
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "№"
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Ф.И.О."
        Me.ColumnHeader6.Width = 200
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Продажи товаров"
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Продажи услуг"
        Me.ColumnHeader8.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Вознаграждение за товары"
        Me.ColumnHeader9.Width = 150
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Вознаграждение за услуги"
        Me.ColumnHeader10.Width = 150
        '
        'frmMainFinances
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMainFinances"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EasySell - Финансы"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СменитьМодульToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПродажиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СкладToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents АукционыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СтатистикаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents АдминистрированиеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnRangeFinance As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnRangeReward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreviewReward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrintReward As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
End Class
