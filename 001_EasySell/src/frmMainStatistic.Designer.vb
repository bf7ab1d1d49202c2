<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainStatistic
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title5 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title6 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title7 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title8 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend9 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Title9 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.СменитьМодульToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПродажиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СкладToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.АукционыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ФинансыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.АдминистрированиеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chrOrganizationsByGroups = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrOrganizationsBySells = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrClientsByGroups = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrClientsBySells = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrGoodsByGroups = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrGoodsBySells = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrGoodsByCount = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrServicesByGroups = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrServicesBySells = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.chrOrganizationsByGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrOrganizationsBySells, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrClientsByGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrClientsBySells, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrGoodsByGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrGoodsBySells, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrGoodsByCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrServicesByGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrServicesBySells, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(921, 24)
        Me.MenuStrip1.TabIndex = 0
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
        Me.СменитьМодульToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПродажиToolStripMenuItem, Me.СкладToolStripMenuItem, Me.АукционыToolStripMenuItem, Me.ФинансыToolStripMenuItem, Me.АдминистрированиеToolStripMenuItem})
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
        'ФинансыToolStripMenuItem
        '
        Me.ФинансыToolStripMenuItem.Name = "ФинансыToolStripMenuItem"
        Me.ФинансыToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ФинансыToolStripMenuItem.Text = "Финансы"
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.dtpEnd)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dtpStart)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(921, 32)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Период с:"
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpStart.Location = New System.Drawing.Point(72, 5)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(100, 20)
        Me.dtpStart.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "по:"
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpEnd.Location = New System.Drawing.Point(208, 5)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(100, 20)
        Me.dtpEnd.TabIndex = 3
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(318, 4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(90, 23)
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "Обновить"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.chrServicesBySells)
        Me.Panel2.Controls.Add(Me.chrServicesByGroups)
        Me.Panel2.Controls.Add(Me.chrGoodsByCount)
        Me.Panel2.Controls.Add(Me.chrGoodsBySells)
        Me.Panel2.Controls.Add(Me.chrGoodsByGroups)
        Me.Panel2.Controls.Add(Me.chrClientsBySells)
        Me.Panel2.Controls.Add(Me.chrClientsByGroups)
        Me.Panel2.Controls.Add(Me.chrOrganizationsBySells)
        Me.Panel2.Controls.Add(Me.chrOrganizationsByGroups)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(921, 681)
        Me.Panel2.TabIndex = 2
        '
        'chrOrganizationsByGroups
        '
        ChartArea1.Name = "ChartArea1"
        Me.chrOrganizationsByGroups.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chrOrganizationsByGroups.Legends.Add(Legend1)
        Me.chrOrganizationsByGroups.Location = New System.Drawing.Point(3, 3)
        Me.chrOrganizationsByGroups.Name = "chrOrganizationsByGroups"
        Me.chrOrganizationsByGroups.Size = New System.Drawing.Size(300, 220)
        Me.chrOrganizationsByGroups.TabIndex = 0
        Title1.Name = "Title1"
        Title1.Text = "Организации по группам"
        Me.chrOrganizationsByGroups.Titles.Add(Title1)
        '
        'chrOrganizationsBySells
        '
        ChartArea2.Name = "ChartArea1"
        Me.chrOrganizationsBySells.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.chrOrganizationsBySells.Legends.Add(Legend2)
        Me.chrOrganizationsBySells.Location = New System.Drawing.Point(309, 3)
        Me.chrOrganizationsBySells.Name = "chrOrganizationsBySells"
        Me.chrOrganizationsBySells.Size = New System.Drawing.Size(300, 220)
        Me.chrOrganizationsBySells.TabIndex = 1
        Title2.Name = "Title1"
        Title2.Text = "Организации по продажам"
        Me.chrOrganizationsBySells.Titles.Add(Title2)
        '
        'chrClientsByGroups
        '
        ChartArea3.Name = "ChartArea1"
        Me.chrClientsByGroups.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.chrClientsByGroups.Legends.Add(Legend3)
        Me.chrClientsByGroups.Location = New System.Drawing.Point(615, 3)
        Me.chrClientsByGroups.Name = "chrClientsByGroups"
        Me.chrClientsByGroups.Size = New System.Drawing.Size(300, 220)
        Me.chrClientsByGroups.TabIndex = 2
        Title3.Name = "Title1"
        Title3.Text = "Клиенты по группам"
        Me.chrClientsByGroups.Titles.Add(Title3)
        '
        'chrClientsBySells
        '
        ChartArea4.Name = "ChartArea1"
        Me.chrClientsBySells.ChartAreas.Add(ChartArea4)
        Legend4.Name = "Legend1"
        Me.chrClientsBySells.Legends.Add(Legend4)
        Me.chrClientsBySells.Location = New System.Drawing.Point(3, 229)
        Me.chrClientsBySells.Name = "chrClientsBySells"
        Me.chrClientsBySells.Size = New System.Drawing.Size(300, 220)
        Me.chrClientsBySells.TabIndex = 3
        Title4.Name = "Title1"
        Title4.Text = "Клиенты по продажам"
        Me.chrClientsBySells.Titles.Add(Title4)
        '
        'chrGoodsByGroups
        '
        ChartArea5.Name = "ChartArea1"
        Me.chrGoodsByGroups.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Me.chrGoodsByGroups.Legends.Add(Legend5)
        Me.chrGoodsByGroups.Location = New System.Drawing.Point(309, 229)
        Me.chrGoodsByGroups.Name = "chrGoodsByGroups"
        Me.chrGoodsByGroups.Size = New System.Drawing.Size(300, 220)
        Me.chrGoodsByGroups.TabIndex = 4
        Title5.Name = "Title1"
        Title5.Text = "Товары по группам"
        Me.chrGoodsByGroups.Titles.Add(Title5)
        '
        'chrGoodsBySells
        '
        ChartArea6.Name = "ChartArea1"
        Me.chrGoodsBySells.ChartAreas.Add(ChartArea6)
        Legend6.Name = "Legend1"
        Me.chrGoodsBySells.Legends.Add(Legend6)
        Me.chrGoodsBySells.Location = New System.Drawing.Point(615, 229)
        Me.chrGoodsBySells.Name = "chrGoodsBySells"
        Me.chrGoodsBySells.Size = New System.Drawing.Size(300, 220)
        Me.chrGoodsBySells.TabIndex = 5
        Title6.Name = "Title1"
        Title6.Text = "Товары по продажам"
        Me.chrGoodsBySells.Titles.Add(Title6)
        '
        'chrGoodsByCount
        '
        ChartArea7.Name = "ChartArea1"
        Me.chrGoodsByCount.ChartAreas.Add(ChartArea7)
        Legend7.Name = "Legend1"
        Me.chrGoodsByCount.Legends.Add(Legend7)
        Me.chrGoodsByCount.Location = New System.Drawing.Point(3, 455)
        Me.chrGoodsByCount.Name = "chrGoodsByCount"
        Me.chrGoodsByCount.Size = New System.Drawing.Size(300, 220)
        Me.chrGoodsByCount.TabIndex = 6
        Title7.Name = "Title1"
        Title7.Text = "Товары по количеству"
        Me.chrGoodsByCount.Titles.Add(Title7)
        '
        'chrServicesByGroups
        '
        ChartArea8.Name = "ChartArea1"
        Me.chrServicesByGroups.ChartAreas.Add(ChartArea8)
        Legend8.Name = "Legend1"
        Me.chrServicesByGroups.Legends.Add(Legend8)
        Me.chrServicesByGroups.Location = New System.Drawing.Point(309, 455)
        Me.chrServicesByGroups.Name = "chrServicesByGroups"
        Me.chrServicesByGroups.Size = New System.Drawing.Size(300, 220)
        Me.chrServicesByGroups.TabIndex = 7
        Title8.Name = "Title1"
        Title8.Text = "Услуги по группам"
        Me.chrServicesByGroups.Titles.Add(Title8)
        '
        'chrServicesBySells
        '
        ChartArea9.Name = "ChartArea1"
        Me.chrServicesBySells.ChartAreas.Add(ChartArea9)
        Legend9.Name = "Legend1"
        Me.chrServicesBySells.Legends.Add(Legend9)
        Me.chrServicesBySells.Location = New System.Drawing.Point(615, 455)
        Me.chrServicesBySells.Name = "chrServicesBySells"
        Me.chrServicesBySells.Size = New System.Drawing.Size(300, 220)
        Me.chrServicesBySells.TabIndex = 8
        Title9.Name = "Title1"
        Title9.Text = "Услуги по продажам"
        Me.chrServicesBySells.Titles.Add(Title9)
        '
        'frmMainStatistic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 737)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMainStatistic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EasySell - Статистика"
        CType(Me.chrOrganizationsByGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrOrganizationsBySells, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrClientsByGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrClientsBySells, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrGoodsByGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrGoodsBySells, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrGoodsByCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrServicesByGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrServicesBySells, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СменитьМодульToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПродажиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СкладToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents АукционыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ФинансыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents АдминистрированиеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chrOrganizationsByGroups As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrOrganizationsBySells As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrClientsByGroups As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrClientsBySells As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrGoodsByGroups As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrGoodsBySells As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrGoodsByCount As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrServicesByGroups As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrServicesBySells As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
