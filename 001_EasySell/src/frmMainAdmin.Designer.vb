<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainAdmin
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainAdmin))
        Me.lstPanel = New System.Windows.Forms.ListView()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.icoEasySellServer = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuShowWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuitApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.СменитьМодульToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПродажиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СкладToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.АукционыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СтатистикаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ФинансыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.АдминистрированиеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDataBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCreateNewDataBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCreateBackUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRespawnDataBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.СлужбаТехническойПоддержкиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuUpdateSoftware = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuService = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstPanel
        '
        resources.ApplyResources(Me.lstPanel, "lstPanel")
        Me.lstPanel.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {CType(resources.GetObject("lstPanel.Groups"), System.Windows.Forms.ListViewGroup), CType(resources.GetObject("lstPanel.Groups1"), System.Windows.Forms.ListViewGroup), CType(resources.GetObject("lstPanel.Groups2"), System.Windows.Forms.ListViewGroup)})
        Me.lstPanel.HideSelection = False
        Me.lstPanel.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("lstPanel.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items5"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items6"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items7"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items8"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items9"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items10"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items11"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items12"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items13"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("lstPanel.Items14"), System.Windows.Forms.ListViewItem)})
        Me.lstPanel.LargeImageList = Me.ImageList2
        Me.lstPanel.Name = "lstPanel"
        Me.lstPanel.UseCompatibleStateImageBehavior = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "100.png")
        Me.ImageList2.Images.SetKeyName(1, "101.png")
        Me.ImageList2.Images.SetKeyName(2, "232.png")
        Me.ImageList2.Images.SetKeyName(3, "102.png")
        Me.ImageList2.Images.SetKeyName(4, "231.png")
        Me.ImageList2.Images.SetKeyName(5, "105.png")
        Me.ImageList2.Images.SetKeyName(6, "107.png")
        Me.ImageList2.Images.SetKeyName(7, "108.png")
        Me.ImageList2.Images.SetKeyName(8, "110.png")
        Me.ImageList2.Images.SetKeyName(9, "1.png")
        Me.ImageList2.Images.SetKeyName(10, "brasero-disc-65.png")
        Me.ImageList2.Images.SetKeyName(11, "233.png")
        Me.ImageList2.Images.SetKeyName(12, "228.png")
        Me.ImageList2.Images.SetKeyName(13, "234.png")
        Me.ImageList2.Images.SetKeyName(14, "203.png")
        Me.ImageList2.Images.SetKeyName(15, "214.png")
        Me.ImageList2.Images.SetKeyName(16, "215.png")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1.png")
        Me.ImageList1.Images.SetKeyName(1, "2.png")
        '
        'icoEasySellServer
        '
        Me.icoEasySellServer.ContextMenuStrip = Me.ContextMenuStrip2
        resources.ApplyResources(Me.icoEasySellServer, "icoEasySellServer")
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowWindow, Me.ToolStripSeparator24, Me.mnuQuitApp})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        resources.ApplyResources(Me.ContextMenuStrip2, "ContextMenuStrip2")
        '
        'mnuShowWindow
        '
        resources.ApplyResources(Me.mnuShowWindow, "mnuShowWindow")
        Me.mnuShowWindow.Name = "mnuShowWindow"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        resources.ApplyResources(Me.ToolStripSeparator24, "ToolStripSeparator24")
        '
        'mnuQuitApp
        '
        Me.mnuQuitApp.Name = "mnuQuitApp"
        resources.ApplyResources(Me.mnuQuitApp, "mnuQuitApp")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp, Me.mnuService, Me.ToolStripMenuItem1})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СменитьМодульToolStripMenuItem, Me.ToolStripSeparator33, Me.mnuDataBase, Me.ToolStripSeparator4, Me.mnuQuit})
        Me.mnuFile.Name = "mnuFile"
        resources.ApplyResources(Me.mnuFile, "mnuFile")
        '
        'СменитьМодульToolStripMenuItem
        '
        Me.СменитьМодульToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПродажиToolStripMenuItem, Me.СкладToolStripMenuItem, Me.АукционыToolStripMenuItem, Me.СтатистикаToolStripMenuItem, Me.ФинансыToolStripMenuItem, Me.АдминистрированиеToolStripMenuItem})
        resources.ApplyResources(Me.СменитьМодульToolStripMenuItem, "СменитьМодульToolStripMenuItem")
        Me.СменитьМодульToolStripMenuItem.Name = "СменитьМодульToolStripMenuItem"
        '
        'ПродажиToolStripMenuItem
        '
        resources.ApplyResources(Me.ПродажиToolStripMenuItem, "ПродажиToolStripMenuItem")
        Me.ПродажиToolStripMenuItem.Name = "ПродажиToolStripMenuItem"
        '
        'СкладToolStripMenuItem
        '
        resources.ApplyResources(Me.СкладToolStripMenuItem, "СкладToolStripMenuItem")
        Me.СкладToolStripMenuItem.Name = "СкладToolStripMenuItem"
        '
        'АукционыToolStripMenuItem
        '
        resources.ApplyResources(Me.АукционыToolStripMenuItem, "АукционыToolStripMenuItem")
        Me.АукционыToolStripMenuItem.Name = "АукционыToolStripMenuItem"
        '
        'СтатистикаToolStripMenuItem
        '
        resources.ApplyResources(Me.СтатистикаToolStripMenuItem, "СтатистикаToolStripMenuItem")
        Me.СтатистикаToolStripMenuItem.Name = "СтатистикаToolStripMenuItem"
        '
        'ФинансыToolStripMenuItem
        '
        resources.ApplyResources(Me.ФинансыToolStripMenuItem, "ФинансыToolStripMenuItem")
        Me.ФинансыToolStripMenuItem.Name = "ФинансыToolStripMenuItem"
        '
        'АдминистрированиеToolStripMenuItem
        '
        resources.ApplyResources(Me.АдминистрированиеToolStripMenuItem, "АдминистрированиеToolStripMenuItem")
        Me.АдминистрированиеToolStripMenuItem.Name = "АдминистрированиеToolStripMenuItem"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        resources.ApplyResources(Me.ToolStripSeparator33, "ToolStripSeparator33")
        '
        'mnuDataBase
        '
        Me.mnuDataBase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCreateNewDataBase, Me.mnuCreateBackUp, Me.mnuRespawnDataBase})
        resources.ApplyResources(Me.mnuDataBase, "mnuDataBase")
        Me.mnuDataBase.Name = "mnuDataBase"
        '
        'mnuCreateNewDataBase
        '
        resources.ApplyResources(Me.mnuCreateNewDataBase, "mnuCreateNewDataBase")
        Me.mnuCreateNewDataBase.Name = "mnuCreateNewDataBase"
        '
        'mnuCreateBackUp
        '
        resources.ApplyResources(Me.mnuCreateBackUp, "mnuCreateBackUp")
        Me.mnuCreateBackUp.Name = "mnuCreateBackUp"
        '
        'mnuRespawnDataBase
        '
        resources.ApplyResources(Me.mnuRespawnDataBase, "mnuRespawnDataBase")
        Me.mnuRespawnDataBase.Name = "mnuRespawnDataBase"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'mnuQuit
        '
        Me.mnuQuit.Name = "mnuQuit"
        resources.ApplyResources(Me.mnuQuit, "mnuQuit")
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СлужбаТехническойПоддержкиToolStripMenuItem, Me.ToolStripSeparator1, Me.mnuUpdateSoftware, Me.ToolStripSeparator3, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        '
        'СлужбаТехническойПоддержкиToolStripMenuItem
        '
        resources.ApplyResources(Me.СлужбаТехническойПоддержкиToolStripMenuItem, "СлужбаТехническойПоддержкиToolStripMenuItem")
        Me.СлужбаТехническойПоддержкиToolStripMenuItem.Name = "СлужбаТехническойПоддержкиToolStripMenuItem"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'mnuUpdateSoftware
        '
        resources.ApplyResources(Me.mnuUpdateSoftware, "mnuUpdateSoftware")
        Me.mnuUpdateSoftware.Name = "mnuUpdateSoftware"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        resources.ApplyResources(Me.mnuAbout, "mnuAbout")
        '
        'mnuService
        '
        Me.mnuService.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSettings, Me.mnuUsers})
        Me.mnuService.Name = "mnuService"
        resources.ApplyResources(Me.mnuService, "mnuService")
        '
        'mnuSettings
        '
        resources.ApplyResources(Me.mnuSettings, "mnuSettings")
        Me.mnuSettings.Name = "mnuSettings"
        '
        'mnuUsers
        '
        resources.ApplyResources(Me.mnuUsers, "mnuUsers")
        Me.mnuUsers.Name = "mnuUsers"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'frmMainAdmin
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lstPanel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMainAdmin"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents icoEasySellServer As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuShowWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuitApp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDataBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreateNewDataBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreateBackUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRespawnDataBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuService As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUsers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpdateSoftware As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstPanel As System.Windows.Forms.ListView
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents СлужбаТехническойПоддержкиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СменитьМодульToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ПродажиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СкладToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents АукционыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СтатистикаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ФинансыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents АдминистрированиеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
