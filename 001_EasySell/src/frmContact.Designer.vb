<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContact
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContact))
		Me.txtDepartment = New System.Windows.Forms.TextBox()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.txtRank = New System.Windows.Forms.TextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.txtMiddleName = New System.Windows.Forms.TextBox()
		Me.txtName = New EasySell.EATextBox()
		Me.txtSurname = New EasySell.EATextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.txtSite = New System.Windows.Forms.TextBox()
		Me.txtJabber = New System.Windows.Forms.TextBox()
		Me.txtSkype = New System.Windows.Forms.TextBox()
		Me.txtICQ = New System.Windows.Forms.TextBox()
		Me.txtEmail = New System.Windows.Forms.TextBox()
		Me.txtPhone = New System.Windows.Forms.TextBox()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.btnOK = New System.Windows.Forms.Button()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'txtDepartment
		'
		Me.txtDepartment.Location = New System.Drawing.Point(321, 64)
		Me.txtDepartment.Name = "txtDepartment"
		Me.txtDepartment.Size = New System.Drawing.Size(191, 20)
		Me.txtDepartment.TabIndex = 4
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(277, 67)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(41, 13)
		Me.Label10.TabIndex = 53
		Me.Label10.Text = "Отдел:"
		'
		'txtRank
		'
		Me.txtRank.Location = New System.Drawing.Point(86, 64)
		Me.txtRank.Name = "txtRank"
		Me.txtRank.Size = New System.Drawing.Size(185, 20)
		Me.txtRank.TabIndex = 3
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(12, 67)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(68, 13)
		Me.Label9.TabIndex = 51
		Me.Label9.Text = "Должность:"
		'
		'txtMiddleName
		'
		Me.txtMiddleName.Location = New System.Drawing.Point(86, 38)
		Me.txtMiddleName.Name = "txtMiddleName"
		Me.txtMiddleName.Size = New System.Drawing.Size(426, 20)
		Me.txtMiddleName.TabIndex = 2
		'
		'txtName
		'
		Me.txtName.BackColor = System.Drawing.SystemColors.Info
		Me.txtName.Location = New System.Drawing.Point(321, 12)
		Me.txtName.Name = "txtName"
		Me.txtName.Required = True
		Me.txtName.Size = New System.Drawing.Size(191, 20)
		Me.txtName.TabIndex = 1
		'
		'txtSurname
		'
		Me.txtSurname.BackColor = System.Drawing.SystemColors.Info
		Me.txtSurname.Location = New System.Drawing.Point(86, 12)
		Me.txtSurname.Name = "txtSurname"
		Me.txtSurname.Required = True
		Me.txtSurname.Size = New System.Drawing.Size(185, 20)
		Me.txtSurname.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(12, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(59, 13)
		Me.Label1.TabIndex = 44
		Me.Label1.Text = "Фамилия:"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(277, 15)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(32, 13)
		Me.Label2.TabIndex = 48
		Me.Label2.Text = "Имя:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(12, 41)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(57, 13)
		Me.Label3.TabIndex = 49
		Me.Label3.Text = "Отчество:"
		'
		'txtSite
		'
		Me.txtSite.Location = New System.Drawing.Point(321, 142)
		Me.txtSite.Name = "txtSite"
		Me.txtSite.Size = New System.Drawing.Size(191, 20)
		Me.txtSite.TabIndex = 10
		'
		'txtJabber
		'
		Me.txtJabber.Location = New System.Drawing.Point(86, 142)
		Me.txtJabber.Name = "txtJabber"
		Me.txtJabber.Size = New System.Drawing.Size(185, 20)
		Me.txtJabber.TabIndex = 9
		'
		'txtSkype
		'
		Me.txtSkype.Location = New System.Drawing.Point(321, 116)
		Me.txtSkype.Name = "txtSkype"
		Me.txtSkype.Size = New System.Drawing.Size(191, 20)
		Me.txtSkype.TabIndex = 8
		'
		'txtICQ
		'
		Me.txtICQ.Location = New System.Drawing.Point(86, 116)
		Me.txtICQ.Name = "txtICQ"
		Me.txtICQ.Size = New System.Drawing.Size(185, 20)
		Me.txtICQ.TabIndex = 7
		'
		'txtEmail
		'
		Me.txtEmail.Location = New System.Drawing.Point(321, 90)
		Me.txtEmail.Name = "txtEmail"
		Me.txtEmail.Size = New System.Drawing.Size(191, 20)
		Me.txtEmail.TabIndex = 6
		'
		'txtPhone
		'
		Me.txtPhone.Location = New System.Drawing.Point(86, 90)
		Me.txtPhone.Name = "txtPhone"
		Me.txtPhone.Size = New System.Drawing.Size(185, 20)
		Me.txtPhone.TabIndex = 5
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(277, 145)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(34, 13)
		Me.Label15.TabIndex = 43
		Me.Label15.Text = "Сайт:"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Location = New System.Drawing.Point(11, 145)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(42, 13)
		Me.Label14.TabIndex = 42
		Me.Label14.Text = "Jabber:"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Location = New System.Drawing.Point(277, 119)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(40, 13)
		Me.Label13.TabIndex = 41
		Me.Label13.Text = "Skype:"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Location = New System.Drawing.Point(11, 119)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(28, 13)
		Me.Label12.TabIndex = 38
		Me.Label12.Text = "ICQ:"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(277, 93)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(38, 13)
		Me.Label11.TabIndex = 34
		Me.Label11.Text = "E-mail:"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(11, 93)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(55, 13)
		Me.Label8.TabIndex = 32
		Me.Label8.Text = "Телефон:"
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOK.Location = New System.Drawing.Point(355, 175)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(75, 23)
		Me.btnOK.TabIndex = 11
		Me.btnOK.Text = "ОК"
		Me.btnOK.UseVisualStyleBackColor = True
		'
		'btnClose
		'
		Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnClose.Location = New System.Drawing.Point(436, 175)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(75, 23)
		Me.btnClose.TabIndex = 12
		Me.btnClose.Text = "Отмена"
		Me.btnClose.UseVisualStyleBackColor = True
		'
		'frmContact
		'
		Me.AcceptButton = Me.btnOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.btnClose
		Me.ClientSize = New System.Drawing.Size(523, 210)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.txtDepartment)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.txtRank)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.txtMiddleName)
		Me.Controls.Add(Me.txtName)
		Me.Controls.Add(Me.txtSurname)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.txtSite)
		Me.Controls.Add(Me.txtJabber)
		Me.Controls.Add(Me.txtSkype)
		Me.Controls.Add(Me.txtICQ)
		Me.Controls.Add(Me.txtEmail)
		Me.Controls.Add(Me.txtPhone)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label8)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmContact"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Контакт"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents txtDepartment As System.Windows.Forms.TextBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents txtRank As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents txtMiddleName As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtSite As System.Windows.Forms.TextBox
	Friend WithEvents txtJabber As System.Windows.Forms.TextBox
	Friend WithEvents txtSkype As System.Windows.Forms.TextBox
	Friend WithEvents txtICQ As System.Windows.Forms.TextBox
	Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtName As EasySell.EATextBox
    Friend WithEvents txtSurname As EasySell.EATextBox
End Class
