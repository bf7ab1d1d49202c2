Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lstOrganizationCards = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnNewCard = New System.Windows.Forms.ToolStripButton()
        Me.btnEditCard = New System.Windows.Forms.ToolStripButton()
        Me.btnTasks = New System.Windows.Forms.ToolStripButton()
        Me.btnRefreshOrganizations = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPreviewOrganizations = New System.Windows.Forms.ToolStripButton()
        Me.btnPrintOrganizations = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchOrganization = New System.Windows.Forms.ToolStripLabel()
        Me.btnSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnTodayTasks = New System.Windows.Forms.ToolStripButton()
        Me.btnRemindedTasks = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnGroups = New System.Windows.Forms.ToolStripButton()
        Me.btnSendMail = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnGreen = New System.Windows.Forms.ToolStripButton()
        Me.btnBlue = New System.Windows.Forms.ToolStripButton()
        Me.btnRed = New System.Windows.Forms.ToolStripButton()
        Me.btnYellow = New System.Windows.Forms.ToolStripButton()
        Me.btnBlack = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.btnViewSell = New System.Windows.Forms.ToolStripButton()
        Me.btnMoveTask = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator61 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnTaskFinished = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrintTaskPreview = New System.Windows.Forms.ToolStripButton()
        Me.mnuPrintTask = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDeleteTask = New System.Windows.Forms.ToolStripButton()
        Me.lstTasks = New System.Windows.Forms.ListView()
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.СменитьМодульToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СкладToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.АукционыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СтатистикаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ФинансыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.АдминистрированиеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuActualTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTodayTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemindedTasks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuService = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendSMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.СкидкиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuStores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.СлужбаТехническойПоддержкиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCheckUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAboutProgram = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblActualTasks = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblRemidnedTasks = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.icoEasySell = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuShowWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuitApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lstRSS = New System.Windows.Forms.ListView()
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.btnNewPerson = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.lstPrivatePersonCards = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lstSells = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnNewSell = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDeleteSell = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSelectRange = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnViewGoods = New System.Windows.Forms.ToolStripButton()
        Me.btnViewSells = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPreviewDiagram = New System.Windows.Forms.ToolStripButton()
        Me.btnPrinDiagram = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator59 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchSells = New System.Windows.Forms.ToolStripLabel()
        Me.btnSearchSells = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.lstServices = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.РедактироватьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchServices = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton27 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator56 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator58 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator60 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchServiceSells = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.lstServiceSells = New System.Windows.Forms.ListView()
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader39 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader41 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader43 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader45 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader46 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.btnAddGroupRSS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRefreshRSS = New System.Windows.Forms.ToolStripButton()
        Me.btnRedirectRSS = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.txtViewRSS = New System.Windows.Forms.TextBox()
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuEditGoodToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddGoodToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПереместитьТоварToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDeleteGoodToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSelectAllGoodsToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGoodsURL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFindGoodToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.ImageList4 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.ContextMenuStrip6.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstOrganizationCards
        '
        Me.lstOrganizationCards.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstOrganizationCards.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader18, Me.ColumnHeader21})
        Me.lstOrganizationCards.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lstOrganizationCards.FullRowSelect = True
        Me.lstOrganizationCards.GridLines = True
        Me.lstOrganizationCards.HideSelection = False
        Me.lstOrganizationCards.LargeImageList = Me.ImageList1
        Me.lstOrganizationCards.Location = New System.Drawing.Point(3, 31)
        Me.lstOrganizationCards.Name = "lstOrganizationCards"
        Me.lstOrganizationCards.Size = New System.Drawing.Size(826, 360)
        Me.lstOrganizationCards.SmallImageList = Me.ImageList1
        Me.lstOrganizationCards.TabIndex = 3
        Me.lstOrganizationCards.UseCompatibleStateImageBehavior = False
        Me.lstOrganizationCards.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "№"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Организация"
        Me.ColumnHeader1.Width = 138
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Адрес"
        Me.ColumnHeader2.Width = 139
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Комментарий"
        Me.ColumnHeader18.Width = 124
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Группа"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem4, Me.ToolStripMenuItem6, Me.ToolStripSeparator1, Me.ToolStripMenuItem7, Me.ToolStripSeparator11, Me.ToolStripMenuItem8, Me.ToolStripSeparator17, Me.ToolStripMenuItem9})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(223, 154)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem5.Text = "Редактировать"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem4.Text = "Создать карточку..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem6.Text = "Задачи..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(219, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem7.Text = "Удалить"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(219, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem8.Text = "Выделить все"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(219, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem9.Text = "Найти..."
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "31.png")
        Me.ImageList1.Images.SetKeyName(1, "35.png")
        Me.ImageList1.Images.SetKeyName(2, "34.png")
        Me.ImageList1.Images.SetKeyName(3, "32.png")
        Me.ImageList1.Images.SetKeyName(4, "33.png")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewCard, Me.btnEditCard, Me.btnTasks, Me.btnRefreshOrganizations, Me.ToolStripSeparator16, Me.btnDelete, Me.ToolStripSeparator38, Me.btnPreviewOrganizations, Me.btnPrintOrganizations, Me.ToolStripSeparator10, Me.ToolStripLabel1, Me.txtSearchOrganization, Me.btnSearch, Me.ToolStripSeparator19, Me.btnTodayTasks, Me.btnRemindedTasks, Me.ToolStripSeparator22, Me.btnGroups, Me.btnSendMail, Me.ToolStripSeparator25, Me.btnGreen, Me.btnBlue, Me.btnRed, Me.btnYellow, Me.btnBlack, Me.ToolStripTextBox1, Me.ToolStripLabel6})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(826, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'btnNewCard
        '
        Me.btnNewCard.Image = CType(resources.GetObject("btnNewCard.Image"), System.Drawing.Image)
        Me.btnNewCard.Name = "btnNewCard"
        Me.btnNewCard.Size = New System.Drawing.Size(123, 22)
        Me.btnNewCard.Text = "Создать карточку"
        Me.btnNewCard.ToolTipText = "Создать карточку"
        '
        'btnEditCard
        '
        Me.btnEditCard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEditCard.Image = CType(resources.GetObject("btnEditCard.Image"), System.Drawing.Image)
        Me.btnEditCard.Name = "btnEditCard"
        Me.btnEditCard.Size = New System.Drawing.Size(23, 22)
        Me.btnEditCard.Text = "Редактировать"
        '
        'btnTasks
        '
        Me.btnTasks.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTasks.Image = CType(resources.GetObject("btnTasks.Image"), System.Drawing.Image)
        Me.btnTasks.Name = "btnTasks"
        Me.btnTasks.Size = New System.Drawing.Size(23, 22)
        Me.btnTasks.Text = "Задачи..."
        '
        'btnRefreshOrganizations
        '
        Me.btnRefreshOrganizations.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefreshOrganizations.Image = CType(resources.GetObject("btnRefreshOrganizations.Image"), System.Drawing.Image)
        Me.btnRefreshOrganizations.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefreshOrganizations.Name = "btnRefreshOrganizations"
        Me.btnRefreshOrganizations.Size = New System.Drawing.Size(23, 22)
        Me.btnRefreshOrganizations.Text = "Обновить"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'btnDelete
        '
        Me.btnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnDelete.Text = "Удалить"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(6, 25)
        '
        'btnPreviewOrganizations
        '
        Me.btnPreviewOrganizations.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviewOrganizations.Image = CType(resources.GetObject("btnPreviewOrganizations.Image"), System.Drawing.Image)
        Me.btnPreviewOrganizations.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreviewOrganizations.Name = "btnPreviewOrganizations"
        Me.btnPreviewOrganizations.Size = New System.Drawing.Size(23, 22)
        Me.btnPreviewOrganizations.Text = "ToolStripButton5"
        Me.btnPreviewOrganizations.ToolTipText = "Предварительный просмотр"
        '
        'btnPrintOrganizations
        '
        Me.btnPrintOrganizations.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrintOrganizations.Image = CType(resources.GetObject("btnPrintOrganizations.Image"), System.Drawing.Image)
        Me.btnPrintOrganizations.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrintOrganizations.Name = "btnPrintOrganizations"
        Me.btnPrintOrganizations.Size = New System.Drawing.Size(23, 22)
        Me.btnPrintOrganizations.Text = "ToolStripButton4"
        Me.btnPrintOrganizations.ToolTipText = "Напечатать документ"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel1.Text = "Фильтр:"
        '
        'txtSearchOrganization
        '
        Me.txtSearchOrganization.Name = "txtSearchOrganization"
        Me.txtSearchOrganization.Size = New System.Drawing.Size(0, 22)
        '
        'btnSearch
        '
        Me.btnSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(23, 22)
        Me.btnSearch.Text = "Найти..."
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'btnTodayTasks
        '
        Me.btnTodayTasks.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTodayTasks.Image = CType(resources.GetObject("btnTodayTasks.Image"), System.Drawing.Image)
        Me.btnTodayTasks.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTodayTasks.Name = "btnTodayTasks"
        Me.btnTodayTasks.Size = New System.Drawing.Size(23, 22)
        Me.btnTodayTasks.Text = "ToolStripButton1"
        Me.btnTodayTasks.ToolTipText = "Задачи на сегодня"
        '
        'btnRemindedTasks
        '
        Me.btnRemindedTasks.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRemindedTasks.Image = CType(resources.GetObject("btnRemindedTasks.Image"), System.Drawing.Image)
        Me.btnRemindedTasks.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRemindedTasks.Name = "btnRemindedTasks"
        Me.btnRemindedTasks.Size = New System.Drawing.Size(23, 22)
        Me.btnRemindedTasks.Text = "ToolStripButton6"
        Me.btnRemindedTasks.ToolTipText = "Будущие задачи"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'btnGroups
        '
        Me.btnGroups.Image = CType(resources.GetObject("btnGroups.Image"), System.Drawing.Image)
        Me.btnGroups.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGroups.Name = "btnGroups"
        Me.btnGroups.Size = New System.Drawing.Size(143, 22)
        Me.btnGroups.Text = "Группы организаций"
        Me.btnGroups.ToolTipText = "Группы организаций"
        '
        'btnSendMail
        '
        Me.btnSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSendMail.Image = CType(resources.GetObject("btnSendMail.Image"), System.Drawing.Image)
        Me.btnSendMail.Name = "btnSendMail"
        Me.btnSendMail.Size = New System.Drawing.Size(23, 22)
        Me.btnSendMail.Text = "Рассылка"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        '
        'btnGreen
        '
        Me.btnGreen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGreen.Image = CType(resources.GetObject("btnGreen.Image"), System.Drawing.Image)
        Me.btnGreen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(23, 22)
        Me.btnGreen.Text = "Метка"
        '
        'btnBlue
        '
        Me.btnBlue.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBlue.Image = CType(resources.GetObject("btnBlue.Image"), System.Drawing.Image)
        Me.btnBlue.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(23, 22)
        Me.btnBlue.Text = "Метка"
        '
        'btnRed
        '
        Me.btnRed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRed.Image = CType(resources.GetObject("btnRed.Image"), System.Drawing.Image)
        Me.btnRed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRed.Name = "btnRed"
        Me.btnRed.Size = New System.Drawing.Size(23, 22)
        Me.btnRed.Text = "Метка"
        '
        'btnYellow
        '
        Me.btnYellow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnYellow.Image = CType(resources.GetObject("btnYellow.Image"), System.Drawing.Image)
        Me.btnYellow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnYellow.Name = "btnYellow"
        Me.btnYellow.Size = New System.Drawing.Size(23, 22)
        Me.btnYellow.Text = "Метка"
        Me.btnYellow.ToolTipText = "Метка"
        '
        'btnBlack
        '
        Me.btnBlack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBlack.Image = CType(resources.GetObject("btnBlack.Image"), System.Drawing.Image)
        Me.btnBlack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBlack.Name = "btnBlack"
        Me.btnBlack.Size = New System.Drawing.Size(23, 22)
        Me.btnBlack.Text = "Метка"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(96, 15)
        Me.ToolStripLabel6.Text = "Быстрый поиск:"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnViewSell, Me.btnMoveTask, Me.ToolStripSeparator61, Me.btnTaskFinished, Me.ToolStripSeparator20, Me.mnuPrintTaskPreview, Me.mnuPrintTask, Me.ToolStripSeparator21, Me.btnDeleteTask})
        Me.ToolStrip4.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(205, 25)
        Me.ToolStrip4.TabIndex = 5
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'btnViewSell
        '
        Me.btnViewSell.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnViewSell.Image = CType(resources.GetObject("btnViewSell.Image"), System.Drawing.Image)
        Me.btnViewSell.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnViewSell.Name = "btnViewSell"
        Me.btnViewSell.Size = New System.Drawing.Size(23, 22)
        Me.btnViewSell.Text = "ToolStripButton2"
        Me.btnViewSell.ToolTipText = "Просмотреть связанный контакт"
        '
        'btnMoveTask
        '
        Me.btnMoveTask.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMoveTask.Image = CType(resources.GetObject("btnMoveTask.Image"), System.Drawing.Image)
        Me.btnMoveTask.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMoveTask.Name = "btnMoveTask"
        Me.btnMoveTask.Size = New System.Drawing.Size(23, 22)
        Me.btnMoveTask.Text = "ToolStripButton3"
        Me.btnMoveTask.ToolTipText = "Перенести задачу"
        '
        'ToolStripSeparator61
        '
        Me.ToolStripSeparator61.Name = "ToolStripSeparator61"
        Me.ToolStripSeparator61.Size = New System.Drawing.Size(6, 25)
        '
        'btnTaskFinished
        '
        Me.btnTaskFinished.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTaskFinished.Image = CType(resources.GetObject("btnTaskFinished.Image"), System.Drawing.Image)
        Me.btnTaskFinished.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTaskFinished.Name = "btnTaskFinished"
        Me.btnTaskFinished.Size = New System.Drawing.Size(23, 22)
        Me.btnTaskFinished.Text = "Отметить задачу как выполненную"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'mnuPrintTaskPreview
        '
        Me.mnuPrintTaskPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuPrintTaskPreview.Image = CType(resources.GetObject("mnuPrintTaskPreview.Image"), System.Drawing.Image)
        Me.mnuPrintTaskPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPrintTaskPreview.Name = "mnuPrintTaskPreview"
        Me.mnuPrintTaskPreview.Size = New System.Drawing.Size(23, 22)
        Me.mnuPrintTaskPreview.Text = "ToolStripButton5"
        Me.mnuPrintTaskPreview.ToolTipText = "Предварительный просмотр"
        '
        'mnuPrintTask
        '
        Me.mnuPrintTask.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuPrintTask.Image = CType(resources.GetObject("mnuPrintTask.Image"), System.Drawing.Image)
        Me.mnuPrintTask.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPrintTask.Name = "mnuPrintTask"
        Me.mnuPrintTask.Size = New System.Drawing.Size(23, 22)
        Me.mnuPrintTask.Text = "ToolStripButton4"
        Me.mnuPrintTask.ToolTipText = "Напечатать задачи"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'btnDeleteTask
        '
        Me.btnDeleteTask.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteTask.Image = CType(resources.GetObject("btnDeleteTask.Image"), System.Drawing.Image)
        Me.btnDeleteTask.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteTask.Name = "btnDeleteTask"
        Me.btnDeleteTask.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteTask.Text = "Удалить задачу"
        '
        'lstTasks
        '
        Me.lstTasks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstTasks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32})
        Me.lstTasks.FullRowSelect = True
        Me.lstTasks.GridLines = True
        Me.lstTasks.HideSelection = False
        Me.lstTasks.Location = New System.Drawing.Point(3, 31)
        Me.lstTasks.Name = "lstTasks"
        Me.lstTasks.Size = New System.Drawing.Size(205, 360)
        Me.lstTasks.SmallImageList = Me.ImageList1
        Me.lstTasks.TabIndex = 4
        Me.lstTasks.UseCompatibleStateImageBehavior = False
        Me.lstTasks.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "№"
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Tag = "Date"
        Me.ColumnHeader29.Text = "Дата"
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Время"
        Me.ColumnHeader30.Width = 75
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Задача"
        Me.ColumnHeader31.Width = 157
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Вид"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuActualTasks, Me.mnuService, Me.mnuHelp, Me.ToolStripMenuItem1})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(1063, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СменитьМодульToolStripMenuItem, Me.ToolStripSeparator33, Me.mnuLog, Me.ToolStripSeparator3, Me.mnuQuit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(48, 20)
        Me.mnuFile.Text = "Файл"
        '
        'СменитьМодульToolStripMenuItem
        '
        Me.СменитьМодульToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СкладToolStripMenuItem, Me.АукционыToolStripMenuItem, Me.СтатистикаToolStripMenuItem, Me.ФинансыToolStripMenuItem, Me.АдминистрированиеToolStripMenuItem})
        Me.СменитьМодульToolStripMenuItem.Image = CType(resources.GetObject("СменитьМодульToolStripMenuItem.Image"), System.Drawing.Image)
        Me.СменитьМодульToolStripMenuItem.Name = "СменитьМодульToolStripMenuItem"
        Me.СменитьМодульToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.СменитьМодульToolStripMenuItem.Text = "Модули"
        '
        'СкладToolStripMenuItem
        '
        Me.СкладToolStripMenuItem.Image = CType(resources.GetObject("СкладToolStripMenuItem.Image"), System.Drawing.Image)
        Me.СкладToolStripMenuItem.Name = "СкладToolStripMenuItem"
        Me.СкладToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.СкладToolStripMenuItem.Text = "Склад"
        '
        'АукционыToolStripMenuItem
        '
        Me.АукционыToolStripMenuItem.Image = CType(resources.GetObject("АукционыToolStripMenuItem.Image"), System.Drawing.Image)
        Me.АукционыToolStripMenuItem.Name = "АукционыToolStripMenuItem"
        Me.АукционыToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.АукционыToolStripMenuItem.Text = "Аукционы"
        '
        'СтатистикаToolStripMenuItem
        '
        Me.СтатистикаToolStripMenuItem.Image = CType(resources.GetObject("СтатистикаToolStripMenuItem.Image"), System.Drawing.Image)
        Me.СтатистикаToolStripMenuItem.Name = "СтатистикаToolStripMenuItem"
        Me.СтатистикаToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.СтатистикаToolStripMenuItem.Text = "Статистика"
        '
        'ФинансыToolStripMenuItem
        '
        Me.ФинансыToolStripMenuItem.Image = CType(resources.GetObject("ФинансыToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ФинансыToolStripMenuItem.Name = "ФинансыToolStripMenuItem"
        Me.ФинансыToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ФинансыToolStripMenuItem.Text = "Финансы"
        '
        'АдминистрированиеToolStripMenuItem
        '
        Me.АдминистрированиеToolStripMenuItem.Image = CType(resources.GetObject("АдминистрированиеToolStripMenuItem.Image"), System.Drawing.Image)
        Me.АдминистрированиеToolStripMenuItem.Name = "АдминистрированиеToolStripMenuItem"
        Me.АдминистрированиеToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.АдминистрированиеToolStripMenuItem.Text = "Администрирование"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(172, 6)
        '
        'mnuLog
        '
        Me.mnuLog.Image = CType(resources.GetObject("mnuLog.Image"), System.Drawing.Image)
        Me.mnuLog.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuLog.Name = "mnuLog"
        Me.mnuLog.Size = New System.Drawing.Size(175, 22)
        Me.mnuLog.Text = "Журнал операций"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(172, 6)
        '
        'mnuQuit
        '
        Me.mnuQuit.Name = "mnuQuit"
        Me.mnuQuit.Size = New System.Drawing.Size(175, 22)
        Me.mnuQuit.Text = "Выход"
        '
        'mnuActualTasks
        '
        Me.mnuActualTasks.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTodayTasks, Me.mnuRemindedTasks})
        Me.mnuActualTasks.Name = "mnuActualTasks"
        Me.mnuActualTasks.Size = New System.Drawing.Size(101, 20)
        Me.mnuActualTasks.Text = "Планирование"
        '
        'mnuTodayTasks
        '
        Me.mnuTodayTasks.Image = CType(resources.GetObject("mnuTodayTasks.Image"), System.Drawing.Image)
        Me.mnuTodayTasks.Name = "mnuTodayTasks"
        Me.mnuTodayTasks.Size = New System.Drawing.Size(175, 22)
        Me.mnuTodayTasks.Text = "Задачи на сегодня"
        '
        'mnuRemindedTasks
        '
        Me.mnuRemindedTasks.Image = CType(resources.GetObject("mnuRemindedTasks.Image"), System.Drawing.Image)
        Me.mnuRemindedTasks.Name = "mnuRemindedTasks"
        Me.mnuRemindedTasks.Size = New System.Drawing.Size(175, 22)
        Me.mnuRemindedTasks.Text = "Будущие задачи"
        '
        'mnuService
        '
        Me.mnuService.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSendSMS, Me.mnuSendEmail, Me.СкидкиToolStripMenuItem, Me.ToolStripSeparator12, Me.mnuStores, Me.ToolStripSeparator13, Me.mnuSettings})
        Me.mnuService.Name = "mnuService"
        Me.mnuService.Size = New System.Drawing.Size(59, 20)
        Me.mnuService.Text = "Сервис"
        '
        'mnuSendSMS
        '
        Me.mnuSendSMS.Image = CType(resources.GetObject("mnuSendSMS.Image"), System.Drawing.Image)
        Me.mnuSendSMS.Name = "mnuSendSMS"
        Me.mnuSendSMS.Size = New System.Drawing.Size(153, 22)
        Me.mnuSendSMS.Text = "Рассылка SMS"
        '
        'mnuSendEmail
        '
        Me.mnuSendEmail.Image = CType(resources.GetObject("mnuSendEmail.Image"), System.Drawing.Image)
        Me.mnuSendEmail.Name = "mnuSendEmail"
        Me.mnuSendEmail.Size = New System.Drawing.Size(153, 22)
        Me.mnuSendEmail.Text = "Рассылка"
        '
        'СкидкиToolStripMenuItem
        '
        Me.СкидкиToolStripMenuItem.Image = CType(resources.GetObject("СкидкиToolStripMenuItem.Image"), System.Drawing.Image)
        Me.СкидкиToolStripMenuItem.Name = "СкидкиToolStripMenuItem"
        Me.СкидкиToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.СкидкиToolStripMenuItem.Text = "Скидки"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(150, 6)
        '
        'mnuStores
        '
        Me.mnuStores.Image = CType(resources.GetObject("mnuStores.Image"), System.Drawing.Image)
        Me.mnuStores.Name = "mnuStores"
        Me.mnuStores.Size = New System.Drawing.Size(153, 22)
        Me.mnuStores.Text = "Филиалы"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(150, 6)
        '
        'mnuSettings
        '
        Me.mnuSettings.Image = CType(resources.GetObject("mnuSettings.Image"), System.Drawing.Image)
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(153, 22)
        Me.mnuSettings.Text = "Настройки"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СлужбаТехническойПоддержкиToolStripMenuItem, Me.ToolStripSeparator9, Me.mnuCheckUpdate, Me.ToolStripSeparator28, Me.mnuAboutProgram})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(65, 20)
        Me.mnuHelp.Text = "Справка"
        '
        'СлужбаТехническойПоддержкиToolStripMenuItem
        '
        Me.СлужбаТехническойПоддержкиToolStripMenuItem.Image = CType(resources.GetObject("СлужбаТехническойПоддержкиToolStripMenuItem.Image"), System.Drawing.Image)
        Me.СлужбаТехническойПоддержкиToolStripMenuItem.Name = "СлужбаТехническойПоддержкиToolStripMenuItem"
        Me.СлужбаТехническойПоддержкиToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.СлужбаТехническойПоддержкиToolStripMenuItem.Text = "Служба технической поддержки"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(250, 6)
        '
        'mnuCheckUpdate
        '
        Me.mnuCheckUpdate.Image = CType(resources.GetObject("mnuCheckUpdate.Image"), System.Drawing.Image)
        Me.mnuCheckUpdate.Name = "mnuCheckUpdate"
        Me.mnuCheckUpdate.Size = New System.Drawing.Size(253, 22)
        Me.mnuCheckUpdate.Text = "Проверить обновления..."
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(250, 6)
        '
        'mnuAboutProgram
        '
        Me.mnuAboutProgram.Name = "mnuAboutProgram"
        Me.mnuAboutProgram.Size = New System.Drawing.Size(253, 22)
        Me.mnuAboutProgram.Text = "О программе"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(214, 20)
        Me.ToolStripMenuItem1.Text = "Служба технической поддержки"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblActualTasks, Me.lblRemidnedTasks, Me.ToolStripSeparator15, Me.ToolTip})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 445)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1063, 23)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblActualTasks
        '
        Me.lblActualTasks.Image = CType(resources.GetObject("lblActualTasks.Image"), System.Drawing.Image)
        Me.lblActualTasks.Name = "lblActualTasks"
        Me.lblActualTasks.Size = New System.Drawing.Size(113, 18)
        Me.lblActualTasks.Text = "Cегодня задач: 0"
        '
        'lblRemidnedTasks
        '
        Me.lblRemidnedTasks.Image = CType(resources.GetObject("lblRemidnedTasks.Image"), System.Drawing.Image)
        Me.lblRemidnedTasks.Name = "lblRemidnedTasks"
        Me.lblRemidnedTasks.Size = New System.Drawing.Size(114, 18)
        Me.lblRemidnedTasks.Text = "Напоминаний: 0"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 23)
        '
        'ToolTip
        '
        Me.ToolTip.Name = "ToolTip"
        Me.ToolTip.Size = New System.Drawing.Size(815, 18)
        Me.ToolTip.Spring = True
        Me.ToolTip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'icoEasySell
        '
        Me.icoEasySell.ContextMenuStrip = Me.ContextMenuStrip2
        Me.icoEasySell.Icon = CType(resources.GetObject("icoEasySell.Icon"), System.Drawing.Icon)
        Me.icoEasySell.Text = "EasySell"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowWindow, Me.ToolStripSeparator24, Me.mnuQuitApp})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(162, 54)
        '
        'mnuShowWindow
        '
        Me.mnuShowWindow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.mnuShowWindow.Image = CType(resources.GetObject("mnuShowWindow.Image"), System.Drawing.Image)
        Me.mnuShowWindow.Name = "mnuShowWindow"
        Me.mnuShowWindow.Size = New System.Drawing.Size(161, 22)
        Me.mnuShowWindow.Text = "Показать окно"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(158, 6)
        '
        'mnuQuitApp
        '
        Me.mnuQuitApp.Name = "mnuQuitApp"
        Me.mnuQuitApp.Size = New System.Drawing.Size(161, 22)
        Me.mnuQuitApp.Text = "Выход"
        '
        'Timer2
        '
        Me.Timer2.Interval = 60000
        '
        'lstRSS
        '
        Me.lstRSS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader23})
        Me.lstRSS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRSS.FullRowSelect = True
        Me.lstRSS.GridLines = True
        Me.lstRSS.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstRSS.HideSelection = False
        Me.lstRSS.Location = New System.Drawing.Point(0, 0)
        Me.lstRSS.Name = "lstRSS"
        Me.lstRSS.Size = New System.Drawing.Size(527, 360)
        Me.lstRSS.SmallImageList = Me.ImageList2
        Me.lstRSS.TabIndex = 5
        Me.lstRSS.UseCompatibleStateImageBehavior = False
        Me.lstRSS.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Заголовок"
        Me.ColumnHeader23.Width = 83
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timer3
        '
        Me.Timer3.Interval = 600000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList3
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(840, 421)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.lstOrganizationCards)
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(832, 394)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Организации"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ToolStrip6)
        Me.TabPage5.Controls.Add(Me.lstPrivatePersonCards)
        Me.TabPage5.ImageIndex = 6
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(832, 394)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Клиенты"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ToolStrip6
        '
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewPerson, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator18, Me.ToolStripButton6, Me.ToolStripSeparator27, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSeparator39, Me.ToolStripLabel2, Me.ToolStripLabel5, Me.ToolStripButton9, Me.ToolStripSeparator40, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripSeparator41, Me.ToolStripButton12, Me.ToolStripButton13, Me.ToolStripSeparator42, Me.ToolStripButton14, Me.ToolStripButton15, Me.ToolStripButton16, Me.ToolStripButton17, Me.ToolStripButton18, Me.ToolStripTextBox2, Me.ToolStripLabel7})
        Me.ToolStrip6.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(826, 25)
        Me.ToolStrip6.TabIndex = 0
        '
        'btnNewPerson
        '
        Me.btnNewPerson.Image = CType(resources.GetObject("btnNewPerson.Image"), System.Drawing.Image)
        Me.btnNewPerson.Name = "btnNewPerson"
        Me.btnNewPerson.Size = New System.Drawing.Size(123, 22)
        Me.btnNewPerson.Text = "Создать карточку"
        Me.btnNewPerson.ToolTipText = "Создать карточку"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Редактировать"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Задачи..."
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Обновить"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Удалить"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "ToolStripButton5"
        Me.ToolStripButton7.ToolTipText = "Предварительный просмотр"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "ToolStripButton4"
        Me.ToolStripButton8.ToolTipText = "Напечатать документ"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel2.Text = "Фильтр:"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "Найти..."
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "ToolStripButton1"
        Me.ToolStripButton10.ToolTipText = "Задачи на сегодня"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "ToolStripButton6"
        Me.ToolStripButton11.ToolTipText = "Будущие задачи"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(69, 22)
        Me.ToolStripButton12.Text = "Группы"
        Me.ToolStripButton12.ToolTipText = "Группы организаций"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton13.Text = "Рассылка"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton14.Text = "Метка"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton15.Text = "Метка"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton16.Text = "Метка"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton17.Text = "Метка"
        Me.ToolStripButton17.ToolTipText = "Метка"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton18.Text = "Метка"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripLabel7.Text = "Быстрый поиск:"
        '
        'lstPrivatePersonCards
        '
        Me.lstPrivatePersonCards.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstPrivatePersonCards.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader15, Me.ColumnHeader33, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.lstPrivatePersonCards.ContextMenuStrip = Me.ContextMenuStrip5
        Me.lstPrivatePersonCards.FullRowSelect = True
        Me.lstPrivatePersonCards.GridLines = True
        Me.lstPrivatePersonCards.HideSelection = False
        Me.lstPrivatePersonCards.LargeImageList = Me.ImageList1
        Me.lstPrivatePersonCards.Location = New System.Drawing.Point(3, 31)
        Me.lstPrivatePersonCards.Name = "lstPrivatePersonCards"
        Me.lstPrivatePersonCards.Size = New System.Drawing.Size(829, 360)
        Me.lstPrivatePersonCards.SmallImageList = Me.ImageList1
        Me.lstPrivatePersonCards.TabIndex = 3
        Me.lstPrivatePersonCards.UseCompatibleStateImageBehavior = False
        Me.lstPrivatePersonCards.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "№"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Ф.И.О."
        Me.ColumnHeader15.Width = 138
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Телефон"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Комментарий"
        Me.ColumnHeader19.Width = 124
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Группа"
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripSeparator45, Me.ToolStripMenuItem14, Me.ToolStripSeparator46, Me.ToolStripMenuItem15, Me.ToolStripSeparator47, Me.ToolStripMenuItem16})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(223, 154)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem11.Text = "Редактировать"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem12.Text = "Создать карточку..."
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = CType(resources.GetObject("ToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem13.Text = "Задачи..."
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(219, 6)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem14.Text = "Удалить"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(219, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem15.Text = "Выделить все"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(219, 6)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem16.Text = "Найти..."
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.ImageIndex = 4
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(832, 394)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Продажи товаров"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lstSells)
        Me.Panel2.Controls.Add(Me.ToolStrip3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel2.Size = New System.Drawing.Size(832, 394)
        Me.Panel2.TabIndex = 0
        '
        'lstSells
        '
        Me.lstSells.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstSells.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader14, Me.ColumnHeader16})
        Me.lstSells.ContextMenuStrip = Me.ContextMenuStrip4
        Me.lstSells.FullRowSelect = True
        Me.lstSells.GridLines = True
        Me.lstSells.HideSelection = False
        Me.lstSells.Location = New System.Drawing.Point(3, 31)
        Me.lstSells.Name = "lstSells"
        Me.lstSells.Size = New System.Drawing.Size(826, 360)
        Me.lstSells.TabIndex = 8
        Me.lstSells.UseCompatibleStateImageBehavior = False
        Me.lstSells.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Tag = "Numeric"
        Me.ColumnHeader4.Text = "№"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Организация"
        Me.ColumnHeader12.Width = 94
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Tag = "Date"
        Me.ColumnHeader13.Text = "Дата"
        Me.ColumnHeader13.Width = 90
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Наименование"
        Me.ColumnHeader5.Width = 117
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Tag = "Numeric"
        Me.ColumnHeader6.Text = "Стоимость"
        Me.ColumnHeader6.Width = 94
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Размерность"
        Me.ColumnHeader7.Width = 107
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Группа"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Поставщик"
        Me.ColumnHeader9.Width = 105
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Tag = "Numeric"
        Me.ColumnHeader10.Text = "Количество"
        Me.ColumnHeader10.Width = 90
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Веб-страница товара"
        Me.ColumnHeader11.Width = 233
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Комментарий"
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Филиал"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripSeparator4, Me.ToolStripMenuItem3, Me.ToolStripSeparator26, Me.ToolStripMenuItem10, Me.ToolStripSeparator49, Me.ToolStripMenuItem17})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(243, 110)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItem2.Text = "Добавить продажу..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(239, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItem3.Text = "Удалить"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(239, 6)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItem10.Text = "Выделить все"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(239, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = CType(resources.GetObject("ToolStripMenuItem17.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItem17.Text = "Найти..."
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AllowItemReorder = True
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewSell, Me.ToolStripButton1, Me.ToolStripSeparator36, Me.btnDeleteSell, Me.ToolStripSeparator37, Me.btnSelectRange, Me.ToolStripSeparator14, Me.btnViewGoods, Me.btnViewSells, Me.ToolStripSeparator31, Me.btnPreviewDiagram, Me.btnPrinDiagram, Me.ToolStripSeparator2, Me.ToolStripButton35, Me.ToolStripSeparator59, Me.ToolStripLabel4, Me.txtSearchSells, Me.btnSearchSells, Me.ToolStripTextBox4, Me.ToolStripLabel9})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(826, 25)
        Me.ToolStrip3.TabIndex = 7
        '
        'btnNewSell
        '
        Me.btnNewSell.Image = CType(resources.GetObject("btnNewSell.Image"), System.Drawing.Image)
        Me.btnNewSell.Name = "btnNewSell"
        Me.btnNewSell.Size = New System.Drawing.Size(112, 22)
        Me.btnNewSell.Text = "Новая продажа"
        Me.btnNewSell.ToolTipText = "Новая продажа"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Обновить"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(6, 25)
        '
        'btnDeleteSell
        '
        Me.btnDeleteSell.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteSell.Image = CType(resources.GetObject("btnDeleteSell.Image"), System.Drawing.Image)
        Me.btnDeleteSell.Name = "btnDeleteSell"
        Me.btnDeleteSell.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteSell.Text = "Удалить"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(6, 25)
        '
        'btnSelectRange
        '
        Me.btnSelectRange.Image = CType(resources.GetObject("btnSelectRange.Image"), System.Drawing.Image)
        Me.btnSelectRange.Name = "btnSelectRange"
        Me.btnSelectRange.Size = New System.Drawing.Size(128, 22)
        Me.btnSelectRange.Text = "Выбрать диапазон"
        Me.btnSelectRange.ToolTipText = "Выбрать диапазон"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'btnViewGoods
        '
        Me.btnViewGoods.Checked = True
        Me.btnViewGoods.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnViewGoods.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnViewGoods.Image = CType(resources.GetObject("btnViewGoods.Image"), System.Drawing.Image)
        Me.btnViewGoods.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnViewGoods.Name = "btnViewGoods"
        Me.btnViewGoods.Size = New System.Drawing.Size(23, 22)
        Me.btnViewGoods.Text = "В разрезе товаров"
        '
        'btnViewSells
        '
        Me.btnViewSells.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnViewSells.Image = CType(resources.GetObject("btnViewSells.Image"), System.Drawing.Image)
        Me.btnViewSells.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnViewSells.Name = "btnViewSells"
        Me.btnViewSells.Size = New System.Drawing.Size(23, 22)
        Me.btnViewSells.Text = "В разрезе продаж"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 25)
        '
        'btnPreviewDiagram
        '
        Me.btnPreviewDiagram.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviewDiagram.Image = CType(resources.GetObject("btnPreviewDiagram.Image"), System.Drawing.Image)
        Me.btnPreviewDiagram.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreviewDiagram.Name = "btnPreviewDiagram"
        Me.btnPreviewDiagram.Size = New System.Drawing.Size(23, 22)
        Me.btnPreviewDiagram.Text = "ToolStripButton5"
        Me.btnPreviewDiagram.ToolTipText = "Предварительный просмотр"
        '
        'btnPrinDiagram
        '
        Me.btnPrinDiagram.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrinDiagram.Image = CType(resources.GetObject("btnPrinDiagram.Image"), System.Drawing.Image)
        Me.btnPrinDiagram.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrinDiagram.Name = "btnPrinDiagram"
        Me.btnPrinDiagram.Size = New System.Drawing.Size(23, 22)
        Me.btnPrinDiagram.Text = "Напечатать документ"
        Me.btnPrinDiagram.ToolTipText = "Напечатать документ"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton35.Image = CType(resources.GetObject("ToolStripButton35.Image"), System.Drawing.Image)
        Me.ToolStripButton35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton35.Text = "Скидки"
        '
        'ToolStripSeparator59
        '
        Me.ToolStripSeparator59.Name = "ToolStripSeparator59"
        Me.ToolStripSeparator59.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel4.Text = "Фильтр:"
        '
        'txtSearchSells
        '
        Me.txtSearchSells.Name = "txtSearchSells"
        Me.txtSearchSells.Size = New System.Drawing.Size(0, 22)
        '
        'btnSearchSells
        '
        Me.btnSearchSells.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSearchSells.Image = CType(resources.GetObject("btnSearchSells.Image"), System.Drawing.Image)
        Me.btnSearchSells.Name = "btnSearchSells"
        Me.btnSearchSells.Size = New System.Drawing.Size(23, 22)
        Me.btnSearchSells.Text = "Найти..."
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripLabel9.Text = "Быстрый поиск:"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.lstServices)
        Me.TabPage7.Controls.Add(Me.ToolStrip7)
        Me.TabPage7.ImageIndex = 8
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(832, 394)
        Me.TabPage7.TabIndex = 5
        Me.TabPage7.Text = "Услуги"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'lstServices
        '
        Me.lstServices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader35, Me.ColumnHeader38})
        Me.lstServices.ContextMenuStrip = Me.ContextMenuStrip6
        Me.lstServices.FullRowSelect = True
        Me.lstServices.GridLines = True
        Me.lstServices.HideSelection = False
        Me.lstServices.Location = New System.Drawing.Point(3, 31)
        Me.lstServices.Name = "lstServices"
        Me.lstServices.Size = New System.Drawing.Size(826, 360)
        Me.lstServices.TabIndex = 9
        Me.lstServices.UseCompatibleStateImageBehavior = False
        Me.lstServices.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Tag = "Numeric"
        Me.ColumnHeader22.Text = "№"
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Наименование"
        Me.ColumnHeader24.Width = 117
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Tag = "Numeric"
        Me.ColumnHeader25.Text = "Стоимость"
        Me.ColumnHeader25.Width = 94
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Tag = "Numeric"
        Me.ColumnHeader26.Text = "Время (мин.)"
        Me.ColumnHeader26.Width = 161
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Группа"
        Me.ColumnHeader35.Width = 79
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Филиал"
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.РедактироватьToolStripMenuItem, Me.ToolStripMenuItem18, Me.ToolStripSeparator51, Me.ToolStripMenuItem19, Me.ToolStripSeparator52, Me.ToolStripMenuItem20, Me.ToolStripSeparator53, Me.ToolStripMenuItem21})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(213, 132)
        '
        'РедактироватьToolStripMenuItem
        '
        Me.РедактироватьToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.РедактироватьToolStripMenuItem.Image = CType(resources.GetObject("РедактироватьToolStripMenuItem.Image"), System.Drawing.Image)
        Me.РедактироватьToolStripMenuItem.Name = "РедактироватьToolStripMenuItem"
        Me.РедактироватьToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.РедактироватьToolStripMenuItem.Text = "Редактировать"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToolStripMenuItem18.Image = CType(resources.GetObject("ToolStripMenuItem18.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(212, 22)
        Me.ToolStripMenuItem18.Text = "Добавить услугу..."
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(209, 6)
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Image = CType(resources.GetObject("ToolStripMenuItem19.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(212, 22)
        Me.ToolStripMenuItem19.Text = "Удалить"
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(209, 6)
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(212, 22)
        Me.ToolStripMenuItem20.Text = "Выделить все"
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(209, 6)
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Image = CType(resources.GetObject("ToolStripMenuItem21.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(212, 22)
        Me.ToolStripMenuItem21.Text = "Найти..."
        '
        'ToolStrip7
        '
        Me.ToolStrip7.AllowItemReorder = True
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton19, Me.ToolStripButton20, Me.ToolStripSeparator43, Me.ToolStripButton21, Me.ToolStripSeparator44, Me.ToolStripButton23, Me.ToolStripButton22, Me.ToolStripSeparator48, Me.ToolStripLabel10, Me.txtSearchServices, Me.ToolStripButton25, Me.ToolStripSeparator50, Me.ToolStripButton26, Me.ToolStripTextBox5, Me.ToolStripLabel12})
        Me.ToolStrip7.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(826, 25)
        Me.ToolStrip7.TabIndex = 8
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripButton2.Text = "Добавить услугу"
        Me.ToolStripButton2.ToolTipText = "Добавить товар"
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton19.Text = "Редактировать"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton20.Text = "Обновить"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton21.Text = "Удалить"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton23.Text = "ToolStripButton5"
        Me.ToolStripButton23.ToolTipText = "Предварительный просмотр"
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton22.Text = "Напечатать документ"
        Me.ToolStripButton22.ToolTipText = "Напечатать документ"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel10.Text = "Фильтр:"
        '
        'txtSearchServices
        '
        Me.txtSearchServices.Name = "txtSearchServices"
        Me.txtSearchServices.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripButton25
        '
        Me.ToolStripButton25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton25.Image = CType(resources.GetObject("ToolStripButton25.Image"), System.Drawing.Image)
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton25.Text = "Найти..."
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripButton26.Text = "Группы услуг"
        Me.ToolStripButton26.ToolTipText = "Группы товаров"
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripLabel12.Text = "Быстрый поиск:"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.ToolStrip8)
        Me.TabPage8.Controls.Add(Me.lstServiceSells)
        Me.TabPage8.ImageIndex = 4
        Me.TabPage8.Location = New System.Drawing.Point(4, 23)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(832, 394)
        Me.TabPage8.TabIndex = 6
        Me.TabPage8.Text = "Продажи услуг"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'ToolStrip8
        '
        Me.ToolStrip8.AllowItemReorder = True
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton24, Me.ToolStripButton27, Me.ToolStripSeparator54, Me.ToolStripButton28, Me.ToolStripSeparator55, Me.ToolStripButton29, Me.ToolStripSeparator56, Me.ToolStripButton30, Me.ToolStripButton31, Me.ToolStripSeparator57, Me.ToolStripButton33, Me.ToolStripButton32, Me.ToolStripSeparator58, Me.ToolStripButton36, Me.ToolStripSeparator60, Me.ToolStripLabel11, Me.txtSearchServiceSells, Me.ToolStripButton34, Me.ToolStripTextBox6, Me.ToolStripLabel14})
        Me.ToolStrip8.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(826, 25)
        Me.ToolStrip8.TabIndex = 11
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripButton24.Text = "Новая продажа"
        Me.ToolStripButton24.ToolTipText = "Новая продажа"
        '
        'ToolStripButton27
        '
        Me.ToolStripButton27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton27.Image = CType(resources.GetObject("ToolStripButton27.Image"), System.Drawing.Image)
        Me.ToolStripButton27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton27.Text = "Обновить"
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton28.Image = CType(resources.GetObject("ToolStripButton28.Image"), System.Drawing.Image)
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton28.Text = "Удалить"
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.Image = CType(resources.GetObject("ToolStripButton29.Image"), System.Drawing.Image)
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripButton29.Text = "Выбрать диапазон"
        Me.ToolStripButton29.ToolTipText = "Выбрать диапазон"
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        Me.ToolStripSeparator56.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.Checked = True
        Me.ToolStripButton30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton30.Image = CType(resources.GetObject("ToolStripButton30.Image"), System.Drawing.Image)
        Me.ToolStripButton30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton30.Text = "В разрезе услуг"
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton31.Image = CType(resources.GetObject("ToolStripButton31.Image"), System.Drawing.Image)
        Me.ToolStripButton31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton31.Text = "В разрезе продаж"
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripSeparator57.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton33.Image = CType(resources.GetObject("ToolStripButton33.Image"), System.Drawing.Image)
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton33.Text = "ToolStripButton5"
        Me.ToolStripButton33.ToolTipText = "Предварительный просмотр"
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton32.Image = CType(resources.GetObject("ToolStripButton32.Image"), System.Drawing.Image)
        Me.ToolStripButton32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton32.Text = "Напечатать документ"
        Me.ToolStripButton32.ToolTipText = "Напечатать документ"
        '
        'ToolStripSeparator58
        '
        Me.ToolStripSeparator58.Name = "ToolStripSeparator58"
        Me.ToolStripSeparator58.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton36.Image = CType(resources.GetObject("ToolStripButton36.Image"), System.Drawing.Image)
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton36.Text = "Скидки"
        '
        'ToolStripSeparator60
        '
        Me.ToolStripSeparator60.Name = "ToolStripSeparator60"
        Me.ToolStripSeparator60.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel11.Text = "Фильтр:"
        '
        'txtSearchServiceSells
        '
        Me.txtSearchServiceSells.Name = "txtSearchServiceSells"
        Me.txtSearchServiceSells.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripButton34
        '
        Me.ToolStripButton34.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton34.Image = CType(resources.GetObject("ToolStripButton34.Image"), System.Drawing.Image)
        Me.ToolStripButton34.Name = "ToolStripButton34"
        Me.ToolStripButton34.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton34.Text = "Найти..."
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripLabel14.Text = "Быстрый поиск:"
        '
        'lstServiceSells
        '
        Me.lstServiceSells.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstServiceSells.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader27, Me.ColumnHeader34, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader39, Me.ColumnHeader41, Me.ColumnHeader43, Me.ColumnHeader45, Me.ColumnHeader46})
        Me.lstServiceSells.FullRowSelect = True
        Me.lstServiceSells.GridLines = True
        Me.lstServiceSells.HideSelection = False
        Me.lstServiceSells.Location = New System.Drawing.Point(3, 31)
        Me.lstServiceSells.Name = "lstServiceSells"
        Me.lstServiceSells.Size = New System.Drawing.Size(826, 360)
        Me.lstServiceSells.TabIndex = 10
        Me.lstServiceSells.UseCompatibleStateImageBehavior = False
        Me.lstServiceSells.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Tag = "Numeric"
        Me.ColumnHeader27.Text = "№"
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Организация"
        Me.ColumnHeader34.Width = 94
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Tag = "Date"
        Me.ColumnHeader36.Text = "Дата"
        Me.ColumnHeader36.Width = 90
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Наименование"
        Me.ColumnHeader37.Width = 117
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Tag = "Numeric"
        Me.ColumnHeader39.Text = "Стоимость"
        Me.ColumnHeader39.Width = 94
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Группа"
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Tag = "Numeric"
        Me.ColumnHeader43.Text = "Количество"
        Me.ColumnHeader43.Width = 90
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Комментарий"
        Me.ColumnHeader45.Width = 116
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Филиал"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.ToolStrip5)
        Me.TabPage2.Controls.Add(Me.SplitContainer3)
        Me.TabPage2.ImageIndex = 3
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(832, 394)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "RSS"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddGroupRSS, Me.ToolStripSeparator32, Me.btnRefreshRSS, Me.btnRedirectRSS})
        Me.ToolStrip5.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(826, 25)
        Me.ToolStrip5.TabIndex = 1
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'btnAddGroupRSS
        '
        Me.btnAddGroupRSS.Image = CType(resources.GetObject("btnAddGroupRSS.Image"), System.Drawing.Image)
        Me.btnAddGroupRSS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddGroupRSS.Name = "btnAddGroupRSS"
        Me.btnAddGroupRSS.Size = New System.Drawing.Size(197, 22)
        Me.btnAddGroupRSS.Text = "Управление лентами новостей"
        Me.btnAddGroupRSS.ToolTipText = "Добавить ленту"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 25)
        '
        'btnRefreshRSS
        '
        Me.btnRefreshRSS.Image = CType(resources.GetObject("btnRefreshRSS.Image"), System.Drawing.Image)
        Me.btnRefreshRSS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefreshRSS.Name = "btnRefreshRSS"
        Me.btnRefreshRSS.Size = New System.Drawing.Size(118, 22)
        Me.btnRefreshRSS.Text = "Обновить ленты"
        '
        'btnRedirectRSS
        '
        Me.btnRedirectRSS.Image = CType(resources.GetObject("btnRedirectRSS.Image"), System.Drawing.Image)
        Me.btnRedirectRSS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRedirectRSS.Name = "btnRedirectRSS"
        Me.btnRedirectRSS.Size = New System.Drawing.Size(165, 22)
        Me.btnRedirectRSS.Text = "Перейти на сайт новости"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 31)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.lstRSS)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.txtViewRSS)
        Me.SplitContainer3.Size = New System.Drawing.Size(826, 360)
        Me.SplitContainer3.SplitterDistance = 527
        Me.SplitContainer3.TabIndex = 0
        '
        'txtViewRSS
        '
        Me.txtViewRSS.BackColor = System.Drawing.SystemColors.Window
        Me.txtViewRSS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtViewRSS.Location = New System.Drawing.Point(0, 0)
        Me.txtViewRSS.Multiline = True
        Me.txtViewRSS.Name = "txtViewRSS"
        Me.txtViewRSS.ReadOnly = True
        Me.txtViewRSS.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtViewRSS.Size = New System.Drawing.Size(295, 360)
        Me.txtViewRSS.TabIndex = 0
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "31.png")
        Me.ImageList3.Images.SetKeyName(1, "62.png")
        Me.ImageList3.Images.SetKeyName(2, "74.png")
        Me.ImageList3.Images.SetKeyName(3, "2.png")
        Me.ImageList3.Images.SetKeyName(4, "93.png")
        Me.ImageList3.Images.SetKeyName(5, "98.png")
        Me.ImageList3.Images.SetKeyName(6, "85.png")
        Me.ImageList3.Images.SetKeyName(7, "24.png")
        Me.ImageList3.Images.SetKeyName(8, "162.png")
        Me.ImageList3.Images.SetKeyName(9, "obvoria.png")
        Me.ImageList3.Images.SetKeyName(10, "184.png")
        Me.ImageList3.Images.SetKeyName(11, "185.png")
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditGoodToolStripMenuItem2, Me.mnuAddGoodToolStripMenuItem3, Me.ПереместитьТоварToolStripMenuItem, Me.ToolStripSeparator29, Me.mnuDeleteGoodToolStripMenuItem11, Me.ToolStripSeparator34, Me.mnuSelectAllGoodsToolStripMenuItem12, Me.ToolStripSeparator35, Me.mnuGoodsURL, Me.ToolStripSeparator8, Me.mnuFindGoodToolStripMenuItem13})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(216, 182)
        '
        'mnuEditGoodToolStripMenuItem2
        '
        Me.mnuEditGoodToolStripMenuItem2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.mnuEditGoodToolStripMenuItem2.Image = CType(resources.GetObject("mnuEditGoodToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.mnuEditGoodToolStripMenuItem2.Name = "mnuEditGoodToolStripMenuItem2"
        Me.mnuEditGoodToolStripMenuItem2.Size = New System.Drawing.Size(215, 22)
        Me.mnuEditGoodToolStripMenuItem2.Text = "Редактировать"
        '
        'mnuAddGoodToolStripMenuItem3
        '
        Me.mnuAddGoodToolStripMenuItem3.Image = CType(resources.GetObject("mnuAddGoodToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.mnuAddGoodToolStripMenuItem3.Name = "mnuAddGoodToolStripMenuItem3"
        Me.mnuAddGoodToolStripMenuItem3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuAddGoodToolStripMenuItem3.Size = New System.Drawing.Size(215, 22)
        Me.mnuAddGoodToolStripMenuItem3.Text = "Добавить товар..."
        '
        'ПереместитьТоварToolStripMenuItem
        '
        Me.ПереместитьТоварToolStripMenuItem.Image = CType(resources.GetObject("ПереместитьТоварToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ПереместитьТоварToolStripMenuItem.Name = "ПереместитьТоварToolStripMenuItem"
        Me.ПереместитьТоварToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ПереместитьТоварToolStripMenuItem.Text = "Переместить товар"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(212, 6)
        '
        'mnuDeleteGoodToolStripMenuItem11
        '
        Me.mnuDeleteGoodToolStripMenuItem11.Image = CType(resources.GetObject("mnuDeleteGoodToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.mnuDeleteGoodToolStripMenuItem11.Name = "mnuDeleteGoodToolStripMenuItem11"
        Me.mnuDeleteGoodToolStripMenuItem11.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mnuDeleteGoodToolStripMenuItem11.Size = New System.Drawing.Size(215, 22)
        Me.mnuDeleteGoodToolStripMenuItem11.Text = "Удалить"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(212, 6)
        '
        'mnuSelectAllGoodsToolStripMenuItem12
        '
        Me.mnuSelectAllGoodsToolStripMenuItem12.Name = "mnuSelectAllGoodsToolStripMenuItem12"
        Me.mnuSelectAllGoodsToolStripMenuItem12.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuSelectAllGoodsToolStripMenuItem12.Size = New System.Drawing.Size(215, 22)
        Me.mnuSelectAllGoodsToolStripMenuItem12.Text = "Выделить все"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(212, 6)
        '
        'mnuGoodsURL
        '
        Me.mnuGoodsURL.Image = CType(resources.GetObject("mnuGoodsURL.Image"), System.Drawing.Image)
        Me.mnuGoodsURL.Name = "mnuGoodsURL"
        Me.mnuGoodsURL.Size = New System.Drawing.Size(215, 22)
        Me.mnuGoodsURL.Text = "Открыть страницу товара"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(212, 6)
        '
        'mnuFindGoodToolStripMenuItem13
        '
        Me.mnuFindGoodToolStripMenuItem13.Image = CType(resources.GetObject("mnuFindGoodToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.mnuFindGoodToolStripMenuItem13.Name = "mnuFindGoodToolStripMenuItem13"
        Me.mnuFindGoodToolStripMenuItem13.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuFindGoodToolStripMenuItem13.Size = New System.Drawing.Size(215, 22)
        Me.mnuFindGoodToolStripMenuItem13.Text = "Найти..."
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.TabControl2)
        Me.SplitContainer4.Size = New System.Drawing.Size(1063, 421)
        Me.SplitContainer4.SplitterDistance = 840
        Me.SplitContainer4.TabIndex = 7
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.ImageList = Me.ImageList3
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(219, 421)
        Me.TabControl2.TabIndex = 6
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ToolStrip4)
        Me.TabPage6.Controls.Add(Me.lstTasks)
        Me.TabPage6.ImageIndex = 7
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(211, 394)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Задачи"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ImageList4
        '
        Me.ImageList4.ImageStream = CType(resources.GetObject("ImageList4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList4.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList4.Images.SetKeyName(0, "24.png")
        Me.ImageList4.Images.SetKeyName(1, "85.png")
        Me.ImageList4.Images.SetKeyName(2, "26.png")
        Me.ImageList4.Images.SetKeyName(3, "115.png")
        Me.ImageList4.Images.SetKeyName(4, "93.png")
        Me.ImageList4.Images.SetKeyName(5, "22.png")
        Me.ImageList4.Images.SetKeyName(6, "124.png")
        Me.ImageList4.Images.SetKeyName(7, "31.png")
        Me.ImageList4.Images.SetKeyName(8, "165.png")
        Me.ImageList4.Images.SetKeyName(9, "291.png")
        Me.ImageList4.Images.SetKeyName(10, "235.png")
        Me.ImageList4.Images.SetKeyName(11, "183.png")
        Me.ImageList4.Images.SetKeyName(12, "237.png")
        Me.ImageList4.Images.SetKeyName(13, "7.png")
        Me.ImageList4.Images.SetKeyName(14, "73.png")
        Me.ImageList4.Images.SetKeyName(15, "33.png")
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1063, 468)
        Me.Controls.Add(Me.SplitContainer4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EasySell - Продажи"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
