<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddUser))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkOrganizationDelete = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkOrganizationEdit = New System.Windows.Forms.CheckBox()
        Me.chkOrganizationAdd = New System.Windows.Forms.CheckBox()
        Me.chkGoodsAdd = New System.Windows.Forms.CheckBox()
        Me.chkGoodsEdit = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkGoodsDelete = New System.Windows.Forms.CheckBox()
        Me.chkSellsAdd = New System.Windows.Forms.CheckBox()
        Me.chkSellsEdit = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkSellsDelete = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkAdministration = New System.Windows.Forms.CheckBox()
        Me.chkServiceSellAdd = New System.Windows.Forms.CheckBox()
        Me.chkServiceSellEdit = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkServiceSellDelete = New System.Windows.Forms.CheckBox()
        Me.chkServiceAdd = New System.Windows.Forms.CheckBox()
        Me.chkServiceEdit = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkServiceDelete = New System.Windows.Forms.CheckBox()
        Me.chkPrivatePersonAdd = New System.Windows.Forms.CheckBox()
        Me.chkPrivatePersonEdit = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chkPrivatePersonDelete = New System.Windows.Forms.CheckBox()
        Me.chkDiscountAdd = New System.Windows.Forms.CheckBox()
        Me.chkDiscountEdit = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkDiscountDelete = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.txtPasswordRepeat = New EasySell.EATextBox()
        Me.txtPassword = New EasySell.EATextBox()
        Me.txtLogin = New EasySell.EATextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(443, 420)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "ОК"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(524, 420)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Отмена"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(50, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(549, 32)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Укажите логин и пароль. В качестве логина можно указать фамилию или должность сот" & _
            "рудника."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Логин:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Пароль:"
        '
        'chkOrganizationDelete
        '
        Me.chkOrganizationDelete.AutoSize = True
        Me.chkOrganizationDelete.Checked = True
        Me.chkOrganizationDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOrganizationDelete.Location = New System.Drawing.Point(274, 16)
        Me.chkOrganizationDelete.Name = "chkOrganizationDelete"
        Me.chkOrganizationDelete.Size = New System.Drawing.Size(76, 17)
        Me.chkOrganizationDelete.TabIndex = 2
        Me.chkOrganizationDelete.Text = "Удаление"
        Me.chkOrganizationDelete.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Разрешения на работу с организациями:"
        '
        'chkOrganizationEdit
        '
        Me.chkOrganizationEdit.AutoSize = True
        Me.chkOrganizationEdit.Checked = True
        Me.chkOrganizationEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOrganizationEdit.Location = New System.Drawing.Point(184, 16)
        Me.chkOrganizationEdit.Name = "chkOrganizationEdit"
        Me.chkOrganizationEdit.Size = New System.Drawing.Size(80, 17)
        Me.chkOrganizationEdit.TabIndex = 1
        Me.chkOrganizationEdit.Text = "Изменение"
        Me.chkOrganizationEdit.UseVisualStyleBackColor = True
        '
        'chkOrganizationAdd
        '
        Me.chkOrganizationAdd.AutoSize = True
        Me.chkOrganizationAdd.Checked = True
        Me.chkOrganizationAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOrganizationAdd.Location = New System.Drawing.Point(89, 16)
        Me.chkOrganizationAdd.Name = "chkOrganizationAdd"
        Me.chkOrganizationAdd.Size = New System.Drawing.Size(88, 17)
        Me.chkOrganizationAdd.TabIndex = 0
        Me.chkOrganizationAdd.Text = "Добавление"
        Me.chkOrganizationAdd.UseVisualStyleBackColor = True
        '
        'chkGoodsAdd
        '
        Me.chkGoodsAdd.AutoSize = True
        Me.chkGoodsAdd.Checked = True
        Me.chkGoodsAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGoodsAdd.Location = New System.Drawing.Point(89, 89)
        Me.chkGoodsAdd.Name = "chkGoodsAdd"
        Me.chkGoodsAdd.Size = New System.Drawing.Size(88, 17)
        Me.chkGoodsAdd.TabIndex = 6
        Me.chkGoodsAdd.Text = "Добавление"
        Me.chkGoodsAdd.UseVisualStyleBackColor = True
        '
        'chkGoodsEdit
        '
        Me.chkGoodsEdit.AutoSize = True
        Me.chkGoodsEdit.Checked = True
        Me.chkGoodsEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGoodsEdit.Location = New System.Drawing.Point(184, 89)
        Me.chkGoodsEdit.Name = "chkGoodsEdit"
        Me.chkGoodsEdit.Size = New System.Drawing.Size(80, 17)
        Me.chkGoodsEdit.TabIndex = 7
        Me.chkGoodsEdit.Text = "Изменение"
        Me.chkGoodsEdit.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(185, 13)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Разрешения на работу с товарами:"
        '
        'chkGoodsDelete
        '
        Me.chkGoodsDelete.AutoSize = True
        Me.chkGoodsDelete.Checked = True
        Me.chkGoodsDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGoodsDelete.Location = New System.Drawing.Point(274, 89)
        Me.chkGoodsDelete.Name = "chkGoodsDelete"
        Me.chkGoodsDelete.Size = New System.Drawing.Size(76, 17)
        Me.chkGoodsDelete.TabIndex = 8
        Me.chkGoodsDelete.Text = "Удаление"
        Me.chkGoodsDelete.UseVisualStyleBackColor = True
        '
        'chkSellsAdd
        '
        Me.chkSellsAdd.AutoSize = True
        Me.chkSellsAdd.Checked = True
        Me.chkSellsAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSellsAdd.Location = New System.Drawing.Point(89, 126)
        Me.chkSellsAdd.Name = "chkSellsAdd"
        Me.chkSellsAdd.Size = New System.Drawing.Size(88, 17)
        Me.chkSellsAdd.TabIndex = 9
        Me.chkSellsAdd.Text = "Добавление"
        Me.chkSellsAdd.UseVisualStyleBackColor = True
        '
        'chkSellsEdit
        '
        Me.chkSellsEdit.AutoSize = True
        Me.chkSellsEdit.Enabled = False
        Me.chkSellsEdit.Location = New System.Drawing.Point(184, 126)
        Me.chkSellsEdit.Name = "chkSellsEdit"
        Me.chkSellsEdit.Size = New System.Drawing.Size(80, 17)
        Me.chkSellsEdit.TabIndex = 10
        Me.chkSellsEdit.Text = "Изменение"
        Me.chkSellsEdit.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(239, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Разрешения на работу с продажами товаров:"
        '
        'chkSellsDelete
        '
        Me.chkSellsDelete.AutoSize = True
        Me.chkSellsDelete.Checked = True
        Me.chkSellsDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSellsDelete.Location = New System.Drawing.Point(274, 126)
        Me.chkSellsDelete.Name = "chkSellsDelete"
        Me.chkSellsDelete.Size = New System.Drawing.Size(76, 17)
        Me.chkSellsDelete.TabIndex = 11
        Me.chkSellsDelete.Text = "Удаление"
        Me.chkSellsDelete.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Пароль (повтор):"
        '
        'chkAdministration
        '
        Me.chkAdministration.AutoSize = True
        Me.chkAdministration.Location = New System.Drawing.Point(110, 139)
        Me.chkAdministration.Name = "chkAdministration"
        Me.chkAdministration.Size = New System.Drawing.Size(105, 17)
        Me.chkAdministration.TabIndex = 3
        Me.chkAdministration.Text = "Администратор"
        Me.chkAdministration.UseVisualStyleBackColor = True
        '
        'chkServiceSellAdd
        '
        Me.chkServiceSellAdd.AutoSize = True
        Me.chkServiceSellAdd.Checked = True
        Me.chkServiceSellAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkServiceSellAdd.Location = New System.Drawing.Point(89, 200)
        Me.chkServiceSellAdd.Name = "chkServiceSellAdd"
        Me.chkServiceSellAdd.Size = New System.Drawing.Size(88, 17)
        Me.chkServiceSellAdd.TabIndex = 15
        Me.chkServiceSellAdd.Text = "Добавление"
        Me.chkServiceSellAdd.UseVisualStyleBackColor = True
        '
        'chkServiceSellEdit
        '
        Me.chkServiceSellEdit.AutoSize = True
        Me.chkServiceSellEdit.Enabled = False
        Me.chkServiceSellEdit.Location = New System.Drawing.Point(184, 200)
        Me.chkServiceSellEdit.Name = "chkServiceSellEdit"
        Me.chkServiceSellEdit.Size = New System.Drawing.Size(80, 17)
        Me.chkServiceSellEdit.TabIndex = 16
        Me.chkServiceSellEdit.Text = "Изменение"
        Me.chkServiceSellEdit.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 183)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(225, 13)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Разрешения на работу с продажами услуг:"
        '
        'chkServiceSellDelete
        '
        Me.chkServiceSellDelete.AutoSize = True
        Me.chkServiceSellDelete.Checked = True
        Me.chkServiceSellDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkServiceSellDelete.Location = New System.Drawing.Point(274, 200)
        Me.chkServiceSellDelete.Name = "chkServiceSellDelete"
        Me.chkServiceSellDelete.Size = New System.Drawing.Size(76, 17)
        Me.chkServiceSellDelete.TabIndex = 17
        Me.chkServiceSellDelete.Text = "Удаление"
        Me.chkServiceSellDelete.UseVisualStyleBackColor = True
        '
        'chkServiceAdd
        '
        Me.chkServiceAdd.AutoSize = True
        Me.chkServiceAdd.Checked = True
        Me.chkServiceAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkServiceAdd.Location = New System.Drawing.Point(89, 163)
        Me.chkServiceAdd.Name = "chkServiceAdd"
        Me.chkServiceAdd.Size = New System.Drawing.Size(88, 17)
        Me.chkServiceAdd.TabIndex = 12
        Me.chkServiceAdd.Text = "Добавление"
        Me.chkServiceAdd.UseVisualStyleBackColor = True
        '
        'chkServiceEdit
        '
        Me.chkServiceEdit.AutoSize = True
        Me.chkServiceEdit.Checked = True
        Me.chkServiceEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkServiceEdit.Location = New System.Drawing.Point(184, 163)
        Me.chkServiceEdit.Name = "chkServiceEdit"
        Me.chkServiceEdit.Size = New System.Drawing.Size(80, 17)
        Me.chkServiceEdit.TabIndex = 13
        Me.chkServiceEdit.Text = "Изменение"
        Me.chkServiceEdit.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 146)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(183, 13)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Разрешения на работу с услугами:"
        '
        'chkServiceDelete
        '
        Me.chkServiceDelete.AutoSize = True
        Me.chkServiceDelete.Checked = True
        Me.chkServiceDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkServiceDelete.Location = New System.Drawing.Point(274, 163)
        Me.chkServiceDelete.Name = "chkServiceDelete"
        Me.chkServiceDelete.Size = New System.Drawing.Size(76, 17)
        Me.chkServiceDelete.TabIndex = 14
        Me.chkServiceDelete.Text = "Удаление"
        Me.chkServiceDelete.UseVisualStyleBackColor = True
        '
        'chkPrivatePersonAdd
        '
        Me.chkPrivatePersonAdd.AutoSize = True
        Me.chkPrivatePersonAdd.Checked = True
        Me.chkPrivatePersonAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrivatePersonAdd.Location = New System.Drawing.Point(89, 52)
        Me.chkPrivatePersonAdd.Name = "chkPrivatePersonAdd"
        Me.chkPrivatePersonAdd.Size = New System.Drawing.Size(88, 17)
        Me.chkPrivatePersonAdd.TabIndex = 3
        Me.chkPrivatePersonAdd.Text = "Добавление"
        Me.chkPrivatePersonAdd.UseVisualStyleBackColor = True
        '
        'chkPrivatePersonEdit
        '
        Me.chkPrivatePersonEdit.AutoSize = True
        Me.chkPrivatePersonEdit.Checked = True
        Me.chkPrivatePersonEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrivatePersonEdit.Location = New System.Drawing.Point(184, 52)
        Me.chkPrivatePersonEdit.Name = "chkPrivatePersonEdit"
        Me.chkPrivatePersonEdit.Size = New System.Drawing.Size(80, 17)
        Me.chkPrivatePersonEdit.TabIndex = 4
        Me.chkPrivatePersonEdit.Text = "Изменение"
        Me.chkPrivatePersonEdit.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(191, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Разрешения на работу с клиентами:"
        '
        'chkPrivatePersonDelete
        '
        Me.chkPrivatePersonDelete.AutoSize = True
        Me.chkPrivatePersonDelete.Checked = True
        Me.chkPrivatePersonDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrivatePersonDelete.Location = New System.Drawing.Point(274, 52)
        Me.chkPrivatePersonDelete.Name = "chkPrivatePersonDelete"
        Me.chkPrivatePersonDelete.Size = New System.Drawing.Size(76, 17)
        Me.chkPrivatePersonDelete.TabIndex = 5
        Me.chkPrivatePersonDelete.Text = "Удаление"
        Me.chkPrivatePersonDelete.UseVisualStyleBackColor = True
        '
        'chkDiscountAdd
        '
        Me.chkDiscountAdd.AutoSize = True
        Me.chkDiscountAdd.Checked = True
        Me.chkDiscountAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDiscountAdd.Location = New System.Drawing.Point(89, 237)
        Me.chkDiscountAdd.Name = "chkDiscountAdd"
        Me.chkDiscountAdd.Size = New System.Drawing.Size(88, 17)
        Me.chkDiscountAdd.TabIndex = 18
        Me.chkDiscountAdd.Text = "Добавление"
        Me.chkDiscountAdd.UseVisualStyleBackColor = True
        '
        'chkDiscountEdit
        '
        Me.chkDiscountEdit.AutoSize = True
        Me.chkDiscountEdit.Checked = True
        Me.chkDiscountEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDiscountEdit.Location = New System.Drawing.Point(184, 237)
        Me.chkDiscountEdit.Name = "chkDiscountEdit"
        Me.chkDiscountEdit.Size = New System.Drawing.Size(80, 17)
        Me.chkDiscountEdit.TabIndex = 19
        Me.chkDiscountEdit.Text = "Изменение"
        Me.chkDiscountEdit.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 220)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(191, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Разрешения на работу со скидками:"
        '
        'chkDiscountDelete
        '
        Me.chkDiscountDelete.AutoSize = True
        Me.chkDiscountDelete.Checked = True
        Me.chkDiscountDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDiscountDelete.Location = New System.Drawing.Point(274, 237)
        Me.chkDiscountDelete.Name = "chkDiscountDelete"
        Me.chkDiscountDelete.Size = New System.Drawing.Size(76, 17)
        Me.chkDiscountDelete.TabIndex = 20
        Me.chkDiscountDelete.Text = "Удаление"
        Me.chkDiscountDelete.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(221, 139)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Продажи"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(299, 139)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox2.TabIndex = 5
        Me.CheckBox2.Text = "Статистика"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(389, 139)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox3.TabIndex = 6
        Me.CheckBox3.Text = "Финансы"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.chkOrganizationDelete)
        Me.Panel1.Controls.Add(Me.chkOrganizationEdit)
        Me.Panel1.Controls.Add(Me.chkOrganizationAdd)
        Me.Panel1.Controls.Add(Me.chkDiscountAdd)
        Me.Panel1.Controls.Add(Me.chkGoodsDelete)
        Me.Panel1.Controls.Add(Me.chkDiscountEdit)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.chkGoodsEdit)
        Me.Panel1.Controls.Add(Me.chkDiscountDelete)
        Me.Panel1.Controls.Add(Me.chkGoodsAdd)
        Me.Panel1.Controls.Add(Me.chkPrivatePersonAdd)
        Me.Panel1.Controls.Add(Me.chkSellsDelete)
        Me.Panel1.Controls.Add(Me.chkPrivatePersonEdit)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.chkSellsEdit)
        Me.Panel1.Controls.Add(Me.chkPrivatePersonDelete)
        Me.Panel1.Controls.Add(Me.chkSellsAdd)
        Me.Panel1.Controls.Add(Me.chkServiceSellAdd)
        Me.Panel1.Controls.Add(Me.chkServiceDelete)
        Me.Panel1.Controls.Add(Me.chkServiceSellEdit)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.chkServiceEdit)
        Me.Panel1.Controls.Add(Me.chkServiceSellDelete)
        Me.Panel1.Controls.Add(Me.chkServiceAdd)
        Me.Panel1.Location = New System.Drawing.Point(15, 162)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(588, 256)
        Me.Panel1.TabIndex = 61
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(470, 139)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox4.TabIndex = 62
        Me.CheckBox4.Text = "Склад"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(533, 139)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox5.TabIndex = 63
        Me.CheckBox5.Text = "Аукционы"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'txtPasswordRepeat
        '
        Me.txtPasswordRepeat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPasswordRepeat.BackColor = System.Drawing.SystemColors.Info
        Me.txtPasswordRepeat.Location = New System.Drawing.Point(110, 113)
        Me.txtPasswordRepeat.Name = "txtPasswordRepeat"
        Me.txtPasswordRepeat.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordRepeat.Required = True
        Me.txtPasswordRepeat.Size = New System.Drawing.Size(493, 21)
        Me.txtPasswordRepeat.TabIndex = 2
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Info
        Me.txtPassword.Location = New System.Drawing.Point(110, 87)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Required = True
        Me.txtPassword.Size = New System.Drawing.Size(493, 21)
        Me.txtPassword.TabIndex = 1
        '
        'txtLogin
        '
        Me.txtLogin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLogin.BackColor = System.Drawing.SystemColors.Info
        Me.txtLogin.Location = New System.Drawing.Point(110, 61)
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Required = True
        Me.txtLogin.Size = New System.Drawing.Size(493, 21)
        Me.txtLogin.TabIndex = 0
        '
        'frmAddUser
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(611, 455)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.chkAdministration)
        Me.Controls.Add(Me.txtPasswordRepeat)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtLogin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddUser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Добавление нового пользователя"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkOrganizationDelete As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkOrganizationEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkOrganizationAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkGoodsAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkGoodsEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkGoodsDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkSellsAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkSellsEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkSellsDelete As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkAdministration As System.Windows.Forms.CheckBox
    Friend WithEvents txtLogin As EATextBox
    Friend WithEvents txtPassword As EATextBox
    Friend WithEvents txtPasswordRepeat As EATextBox
    Friend WithEvents chkServiceSellAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkServiceSellEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkServiceSellDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkServiceAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkServiceEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkServiceDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrivatePersonAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrivatePersonEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkPrivatePersonDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiscountAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiscountEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkDiscountDelete As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
End Class
