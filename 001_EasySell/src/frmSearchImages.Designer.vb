<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchImages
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
        Me.EaGoogleImage1 = New EasySell.EAGoogleImage()
        Me.lstGoods = New System.Windows.Forms.ListView()
        Me.clmGood1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmGood11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'EaGoogleImage1
        '
        Me.EaGoogleImage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EaGoogleImage1.Location = New System.Drawing.Point(0, 0)
        Me.EaGoogleImage1.Name = "EaGoogleImage1"
        Me.EaGoogleImage1.Offset = 0
        Me.EaGoogleImage1.SearchString = Nothing
        Me.EaGoogleImage1.Size = New System.Drawing.Size(445, 477)
        Me.EaGoogleImage1.TabIndex = 0
        '
        'lstGoods
        '
        Me.lstGoods.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmGood1, Me.clmGood2, Me.clmGood3, Me.clmGood4, Me.clmGood8, Me.clmGood5, Me.clmGood6, Me.clmGood7, Me.clmGood9, Me.clmGood10, Me.clmGood11})
        Me.lstGoods.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstGoods.FullRowSelect = True
        Me.lstGoods.GridLines = True
        Me.lstGoods.HideSelection = False
        Me.lstGoods.Location = New System.Drawing.Point(0, 0)
        Me.lstGoods.MultiSelect = False
        Me.lstGoods.Name = "lstGoods"
        Me.lstGoods.Size = New System.Drawing.Size(499, 477)
        Me.lstGoods.TabIndex = 9
        Me.lstGoods.UseCompatibleStateImageBehavior = False
        Me.lstGoods.View = System.Windows.Forms.View.Details
        '
        'clmGood1
        '
        Me.clmGood1.Text = "№"
        '
        'clmGood2
        '
        Me.clmGood2.Text = "Наименование"
        Me.clmGood2.Width = 117
        '
        'clmGood3
        '
        Me.clmGood3.Text = "Себестоимость"
        Me.clmGood3.Width = 94
        '
        'clmGood4
        '
        Me.clmGood4.Text = "Цена продажи"
        Me.clmGood4.Width = 105
        '
        'clmGood8
        '
        Me.clmGood8.Text = "Количество"
        Me.clmGood8.Width = 146
        '
        'clmGood5
        '
        Me.clmGood5.Text = "Размерность"
        Me.clmGood5.Width = 89
        '
        'clmGood6
        '
        Me.clmGood6.Text = "Группа"
        Me.clmGood6.Width = 79
        '
        'clmGood7
        '
        Me.clmGood7.Text = "Поставщик"
        Me.clmGood7.Width = 102
        '
        'clmGood9
        '
        Me.clmGood9.Text = "Веб-страница товара"
        '
        'clmGood10
        '
        Me.clmGood10.Text = "Филиал"
        '
        'clmGood11
        '
        Me.clmGood11.Text = "Артикул"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 12)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lstGoods)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.EaGoogleImage1)
        Me.SplitContainer1.Size = New System.Drawing.Size(948, 477)
        Me.SplitContainer1.SplitterDistance = 499
        Me.SplitContainer1.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(885, 495)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Закрыть"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(804, 495)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Сохранить"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmSearchImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 530)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.MinimizeBox = False
        Me.Name = "frmSearchImages"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Поиск изображений товаров"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EaGoogleImage1 As EasySell.EAGoogleImage
    Friend WithEvents lstGoods As System.Windows.Forms.ListView
    Friend WithEvents clmGood1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmGood11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
