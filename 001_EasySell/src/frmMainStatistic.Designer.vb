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
        Me.SuspendLayout()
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
        Me.ClientSize = New System.Drawing.Size(921, 681)
        Me.Controls.Add(Me.chrServicesBySells)
        Me.Controls.Add(Me.chrServicesByGroups)
        Me.Controls.Add(Me.chrGoodsByCount)
        Me.Controls.Add(Me.chrGoodsBySells)
        Me.Controls.Add(Me.chrGoodsByGroups)
        Me.Controls.Add(Me.chrClientsBySells)
        Me.Controls.Add(Me.chrClientsByGroups)
        Me.Controls.Add(Me.chrOrganizationsBySells)
        Me.Controls.Add(Me.chrOrganizationsByGroups)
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
        Me.ResumeLayout(False)

    End Sub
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
