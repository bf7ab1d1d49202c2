<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.grpRemind = New System.Windows.Forms.GroupBox()
        Me.chkFirstOn = New System.Windows.Forms.CheckBox()
        Me.nudFirstRemind = New System.Windows.Forms.NumericUpDown()
        Me.lblFirstRemind = New System.Windows.Forms.Label()
        Me.chkSecondOn = New System.Windows.Forms.CheckBox()
        Me.nudSecondRemind = New System.Windows.Forms.NumericUpDown()
        Me.lblSecondRemind = New System.Windows.Forms.Label()
        Me.chkThirdOn = New System.Windows.Forms.CheckBox()
        Me.nudThirdRemind = New System.Windows.Forms.NumericUpDown()
        Me.lblThirdRemind = New System.Windows.Forms.Label()
        Me.chkFourthOn = New System.Windows.Forms.CheckBox()
        Me.nudFourthRemind = New System.Windows.Forms.NumericUpDown()
        Me.lblFourthRemind = New System.Windows.Forms.Label()
        Me.chkHideOnStartUp = New System.Windows.Forms.CheckBox()
        Me.grpSMSGate = New System.Windows.Forms.GroupBox()
        Me.chkUseSMSGate = New System.Windows.Forms.CheckBox()
        Me.txtSMSGate = New System.Windows.Forms.TextBox()
        Me.grpLimitation = New System.Windows.Forms.GroupBox()
        Me.chkLimitRows = New System.Windows.Forms.CheckBox()
        Me.nudRowsAmount = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grpRemind.SuspendLayout()
        Me.grpSMSGate.SuspendLayout()
        Me.grpLimitation.SuspendLayout()
        CType(Me.nudFirstRemind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecondRemind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThirdRemind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFourthRemind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRowsAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpRemind
        '
        Me.grpRemind.Controls.Add(Me.chkFirstOn)
        Me.grpRemind.Controls.Add(Me.nudFirstRemind)
        Me.grpRemind.Controls.Add(Me.lblFirstRemind)
        Me.grpRemind.Controls.Add(Me.chkSecondOn)
        Me.grpRemind.Controls.Add(Me.nudSecondRemind)
        Me.grpRemind.Controls.Add(Me.lblSecondRemind)
        Me.grpRemind.Controls.Add(Me.chkThirdOn)
        Me.grpRemind.Controls.Add(Me.nudThirdRemind)
        Me.grpRemind.Controls.Add(Me.lblThirdRemind)
        Me.grpRemind.Controls.Add(Me.chkFourthOn)
        Me.grpRemind.Controls.Add(Me.nudFourthRemind)
        Me.grpRemind.Controls.Add(Me.lblFourthRemind)
        Me.grpRemind.Location = New System.Drawing.Point(12, 12)
        Me.grpRemind.Name = "grpRemind"
        Me.grpRemind.Size = New System.Drawing.Size(360, 130)
        Me.grpRemind.TabIndex = 0
        Me.grpRemind.TabStop = False
        Me.grpRemind.Text = "Напоминания о задачах (за сколько минут до срока)"
        '
        'chkFirstOn
        '
        Me.chkFirstOn.AutoSize = True
        Me.chkFirstOn.Location = New System.Drawing.Point(12, 24)
        Me.chkFirstOn.Name = "chkFirstOn"
        Me.chkFirstOn.Size = New System.Drawing.Size(120, 17)
        Me.chkFirstOn.TabIndex = 1
        Me.chkFirstOn.Text = "Первое напоминание"
        Me.chkFirstOn.UseVisualStyleBackColor = True
        '
        'nudFirstRemind
        '
        Me.nudFirstRemind.Location = New System.Drawing.Point(180, 22)
        Me.nudFirstRemind.Name = "nudFirstRemind"
        Me.nudFirstRemind.Maximum = New Decimal(New Integer() {10080, 0, 0, 0})
        Me.nudFirstRemind.Size = New System.Drawing.Size(80, 20)
        Me.nudFirstRemind.TabIndex = 2
        '
        'lblFirstRemind
        '
        Me.lblFirstRemind.AutoSize = True
        Me.lblFirstRemind.Location = New System.Drawing.Point(266, 25)
        Me.lblFirstRemind.Name = "lblFirstRemind"
        Me.lblFirstRemind.Size = New System.Drawing.Size(30, 13)
        Me.lblFirstRemind.TabIndex = 3
        Me.lblFirstRemind.Text = "мин."
        '
        'chkSecondOn
        '
        Me.chkSecondOn.AutoSize = True
        Me.chkSecondOn.Location = New System.Drawing.Point(12, 50)
        Me.chkSecondOn.Name = "chkSecondOn"
        Me.chkSecondOn.Size = New System.Drawing.Size(120, 17)
        Me.chkSecondOn.TabIndex = 4
        Me.chkSecondOn.Text = "Второе напоминание"
        Me.chkSecondOn.UseVisualStyleBackColor = True
        '
        'nudSecondRemind
        '
        Me.nudSecondRemind.Location = New System.Drawing.Point(180, 48)
        Me.nudSecondRemind.Name = "nudSecondRemind"
        Me.nudSecondRemind.Maximum = New Decimal(New Integer() {10080, 0, 0, 0})
        Me.nudSecondRemind.Size = New System.Drawing.Size(80, 20)
        Me.nudSecondRemind.TabIndex = 5
        '
        'lblSecondRemind
        '
        Me.lblSecondRemind.AutoSize = True
        Me.lblSecondRemind.Location = New System.Drawing.Point(266, 51)
        Me.lblSecondRemind.Name = "lblSecondRemind"
        Me.lblSecondRemind.Size = New System.Drawing.Size(30, 13)
        Me.lblSecondRemind.TabIndex = 6
        Me.lblSecondRemind.Text = "мин."
        '
        'chkThirdOn
        '
        Me.chkThirdOn.AutoSize = True
        Me.chkThirdOn.Location = New System.Drawing.Point(12, 76)
        Me.chkThirdOn.Name = "chkThirdOn"
        Me.chkThirdOn.Size = New System.Drawing.Size(120, 17)
        Me.chkThirdOn.TabIndex = 7
        Me.chkThirdOn.Text = "Третье напоминание"
        Me.chkThirdOn.UseVisualStyleBackColor = True
        '
        'nudThirdRemind
        '
        Me.nudThirdRemind.Location = New System.Drawing.Point(180, 74)
        Me.nudThirdRemind.Name = "nudThirdRemind"
        Me.nudThirdRemind.Maximum = New Decimal(New Integer() {10080, 0, 0, 0})
        Me.nudThirdRemind.Size = New System.Drawing.Size(80, 20)
        Me.nudThirdRemind.TabIndex = 8
        '
        'lblThirdRemind
        '
        Me.lblThirdRemind.AutoSize = True
        Me.lblThirdRemind.Location = New System.Drawing.Point(266, 77)
        Me.lblThirdRemind.Name = "lblThirdRemind"
        Me.lblThirdRemind.Size = New System.Drawing.Size(30, 13)
        Me.lblThirdRemind.TabIndex = 9
        Me.lblThirdRemind.Text = "мин."
        '
        'chkFourthOn
        '
        Me.chkFourthOn.AutoSize = True
        Me.chkFourthOn.Location = New System.Drawing.Point(12, 102)
        Me.chkFourthOn.Name = "chkFourthOn"
        Me.chkFourthOn.Size = New System.Drawing.Size(120, 17)
        Me.chkFourthOn.TabIndex = 10
        Me.chkFourthOn.Text = "Четвертое напоминание"
        Me.chkFourthOn.UseVisualStyleBackColor = True
        '
        'nudFourthRemind
        '
        Me.nudFourthRemind.Location = New System.Drawing.Point(180, 100)
        Me.nudFourthRemind.Name = "nudFourthRemind"
        Me.nudFourthRemind.Maximum = New Decimal(New Integer() {10080, 0, 0, 0})
        Me.nudFourthRemind.Size = New System.Drawing.Size(80, 20)
        Me.nudFourthRemind.TabIndex = 11
        '
        'lblFourthRemind
        '
        Me.lblFourthRemind.AutoSize = True
        Me.lblFourthRemind.Location = New System.Drawing.Point(266, 103)
        Me.lblFourthRemind.Name = "lblFourthRemind"
        Me.lblFourthRemind.Size = New System.Drawing.Size(30, 13)
        Me.lblFourthRemind.TabIndex = 12
        Me.lblFourthRemind.Text = "мин."
        '
        'chkHideOnStartUp
        '
        Me.chkHideOnStartUp.AutoSize = True
        Me.chkHideOnStartUp.Location = New System.Drawing.Point(24, 150)
        Me.chkHideOnStartUp.Name = "chkHideOnStartUp"
        Me.chkHideOnStartUp.Size = New System.Drawing.Size(250, 17)
        Me.chkHideOnStartUp.TabIndex = 13
        Me.chkHideOnStartUp.Text = "Скрывать окно в область уведомлений при запуске"
        Me.chkHideOnStartUp.UseVisualStyleBackColor = True
        '
        'grpSMSGate
        '
        Me.grpSMSGate.Controls.Add(Me.chkUseSMSGate)
        Me.grpSMSGate.Controls.Add(Me.txtSMSGate)
        Me.grpSMSGate.Location = New System.Drawing.Point(12, 176)
        Me.grpSMSGate.Name = "grpSMSGate"
        Me.grpSMSGate.Size = New System.Drawing.Size(360, 72)
        Me.grpSMSGate.TabIndex = 14
        Me.grpSMSGate.TabStop = False
        Me.grpSMSGate.Text = "SMS-шлюз"
        '
        'chkUseSMSGate
        '
        Me.chkUseSMSGate.AutoSize = True
        Me.chkUseSMSGate.Location = New System.Drawing.Point(12, 20)
        Me.chkUseSMSGate.Name = "chkUseSMSGate"
        Me.chkUseSMSGate.Size = New System.Drawing.Size(160, 17)
        Me.chkUseSMSGate.TabIndex = 15
        Me.chkUseSMSGate.Text = "Использовать SMS-шлюз"
        Me.chkUseSMSGate.UseVisualStyleBackColor = True
        '
        'txtSMSGate
        '
        Me.txtSMSGate.Location = New System.Drawing.Point(12, 42)
        Me.txtSMSGate.Name = "txtSMSGate"
        Me.txtSMSGate.Size = New System.Drawing.Size(336, 20)
        Me.txtSMSGate.TabIndex = 16
        '
        'grpLimitation
        '
        Me.grpLimitation.Controls.Add(Me.chkLimitRows)
        Me.grpLimitation.Controls.Add(Me.nudRowsAmount)
        Me.grpLimitation.Location = New System.Drawing.Point(12, 254)
        Me.grpLimitation.Name = "grpLimitation"
        Me.grpLimitation.Size = New System.Drawing.Size(360, 50)
        Me.grpLimitation.TabIndex = 17
        Me.grpLimitation.TabStop = False
        Me.grpLimitation.Text = "Ограничения"
        '
        'chkLimitRows
        '
        Me.chkLimitRows.AutoSize = True
        Me.chkLimitRows.Location = New System.Drawing.Point(12, 21)
        Me.chkLimitRows.Name = "chkLimitRows"
        Me.chkLimitRows.Size = New System.Drawing.Size(160, 17)
        Me.chkLimitRows.TabIndex = 18
        Me.chkLimitRows.Text = "Загружать товаров не более"
        Me.chkLimitRows.UseVisualStyleBackColor = True
        '
        'nudRowsAmount
        '
        Me.nudRowsAmount.Location = New System.Drawing.Point(180, 19)
        Me.nudRowsAmount.Name = "nudRowsAmount"
        Me.nudRowsAmount.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nudRowsAmount.Size = New System.Drawing.Size(80, 20)
        Me.nudRowsAmount.TabIndex = 19
        Me.nudRowsAmount.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(216, 316)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "ОК"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(297, 316)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Отмена"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(384, 351)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpLimitation)
        Me.Controls.Add(Me.grpSMSGate)
        Me.Controls.Add(Me.chkHideOnStartUp)
        Me.Controls.Add(Me.grpRemind)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Настройки"
        Me.grpRemind.ResumeLayout(False)
        Me.grpRemind.PerformLayout()
        Me.grpSMSGate.ResumeLayout(False)
        Me.grpSMSGate.PerformLayout()
        Me.grpLimitation.ResumeLayout(False)
        Me.grpLimitation.PerformLayout()
        CType(Me.nudFirstRemind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecondRemind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThirdRemind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFourthRemind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRowsAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpRemind As System.Windows.Forms.GroupBox
    Friend WithEvents chkFirstOn As System.Windows.Forms.CheckBox
    Friend WithEvents nudFirstRemind As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFirstRemind As System.Windows.Forms.Label
    Friend WithEvents chkSecondOn As System.Windows.Forms.CheckBox
    Friend WithEvents nudSecondRemind As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSecondRemind As System.Windows.Forms.Label
    Friend WithEvents chkThirdOn As System.Windows.Forms.CheckBox
    Friend WithEvents nudThirdRemind As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblThirdRemind As System.Windows.Forms.Label
    Friend WithEvents chkFourthOn As System.Windows.Forms.CheckBox
    Friend WithEvents nudFourthRemind As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFourthRemind As System.Windows.Forms.Label
    Friend WithEvents chkHideOnStartUp As System.Windows.Forms.CheckBox
    Friend WithEvents grpSMSGate As System.Windows.Forms.GroupBox
    Friend WithEvents chkUseSMSGate As System.Windows.Forms.CheckBox
    Friend WithEvents txtSMSGate As System.Windows.Forms.TextBox
    Friend WithEvents grpLimitation As System.Windows.Forms.GroupBox
    Friend WithEvents chkLimitRows As System.Windows.Forms.CheckBox
    Friend WithEvents nudRowsAmount As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
