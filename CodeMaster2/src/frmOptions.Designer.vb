<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.chkDragDrop = New System.Windows.Forms.CheckBox
        Me.chkNotify = New System.Windows.Forms.CheckBox
        Me.chkWordWrap = New System.Windows.Forms.CheckBox
        Me.chkDisableLog = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.chkViewStatus = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkCountWord = New System.Windows.Forms.CheckBox
        Me.chkCountChar = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.rdoRndNum = New System.Windows.Forms.RadioButton
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.passwordLength = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.rdoString = New System.Windows.Forms.RadioButton
        Me.rdoASC = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkCipherPassword = New System.Windows.Forms.CheckBox
        Me.chkPlainPassword = New System.Windows.Forms.CheckBox
        Me.chkCipherFont = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkPlainFont = New System.Windows.Forms.CheckBox
        Me.chkFileWarning = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.passwordLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(281, 156)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkDragDrop)
        Me.TabPage1.Controls.Add(Me.chkNotify)
        Me.TabPage1.Controls.Add(Me.chkWordWrap)
        Me.TabPage1.Controls.Add(Me.chkDisableLog)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(273, 130)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Option"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chkDragDrop
        '
        Me.chkDragDrop.AutoSize = True
        Me.chkDragDrop.Location = New System.Drawing.Point(10, 101)
        Me.chkDragDrop.Name = "chkDragDrop"
        Me.chkDragDrop.Size = New System.Drawing.Size(177, 17)
        Me.chkDragDrop.TabIndex = 1
        Me.chkDragDrop.Text = "Drag and Drop Encrypt\Decrypt"
        Me.chkDragDrop.UseVisualStyleBackColor = True
        '
        'chkNotify
        '
        Me.chkNotify.AutoSize = True
        Me.chkNotify.Location = New System.Drawing.Point(10, 81)
        Me.chkNotify.Name = "chkNotify"
        Me.chkNotify.Size = New System.Drawing.Size(217, 17)
        Me.chkNotify.TabIndex = 1
        Me.chkNotify.Text = "Notify Encryption\Decryption Completion"
        Me.chkNotify.UseVisualStyleBackColor = True
        '
        'chkWordWrap
        '
        Me.chkWordWrap.AutoSize = True
        Me.chkWordWrap.Checked = True
        Me.chkWordWrap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWordWrap.Location = New System.Drawing.Point(11, 35)
        Me.chkWordWrap.Name = "chkWordWrap"
        Me.chkWordWrap.Size = New System.Drawing.Size(81, 17)
        Me.chkWordWrap.TabIndex = 5
        Me.chkWordWrap.Text = "Word Wrap"
        Me.chkWordWrap.UseVisualStyleBackColor = True
        '
        'chkDisableLog
        '
        Me.chkDisableLog.AutoSize = True
        Me.chkDisableLog.Location = New System.Drawing.Point(10, 58)
        Me.chkDisableLog.Name = "chkDisableLog"
        Me.chkDisableLog.Size = New System.Drawing.Size(82, 17)
        Me.chkDisableLog.TabIndex = 3
        Me.chkDisableLog.Text = "Disable Log"
        Me.chkDisableLog.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select what you want to do"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkFileWarning)
        Me.TabPage2.Controls.Add(Me.chkViewStatus)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.chkCountWord)
        Me.TabPage2.Controls.Add(Me.chkCountChar)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(273, 130)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "View"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chkViewStatus
        '
        Me.chkViewStatus.AutoSize = True
        Me.chkViewStatus.Checked = True
        Me.chkViewStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewStatus.Location = New System.Drawing.Point(6, 65)
        Me.chkViewStatus.Name = "chkViewStatus"
        Me.chkViewStatus.Size = New System.Drawing.Size(75, 17)
        Me.chkViewStatus.TabIndex = 7
        Me.chkViewStatus.Text = "Status Bar"
        Me.chkViewStatus.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Click what you want to view"
        '
        'chkCountWord
        '
        Me.chkCountWord.AutoSize = True
        Me.chkCountWord.Location = New System.Drawing.Point(6, 42)
        Me.chkCountWord.Name = "chkCountWord"
        Me.chkCountWord.Size = New System.Drawing.Size(88, 17)
        Me.chkCountWord.TabIndex = 5
        Me.chkCountWord.Text = "Count Words"
        Me.chkCountWord.UseVisualStyleBackColor = True
        '
        'chkCountChar
        '
        Me.chkCountChar.AutoSize = True
        Me.chkCountChar.Location = New System.Drawing.Point(6, 19)
        Me.chkCountChar.Name = "chkCountChar"
        Me.chkCountChar.Size = New System.Drawing.Size(108, 17)
        Me.chkCountChar.TabIndex = 3
        Me.chkCountChar.Text = "Count Charactors"
        Me.chkCountChar.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.rdoRndNum)
        Me.TabPage3.Controls.Add(Me.TextBox1)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.passwordLength)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.rdoString)
        Me.TabPage3.Controls.Add(Me.rdoASC)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(273, 130)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Key Generators"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'rdoRndNum
        '
        Me.rdoRndNum.AutoSize = True
        Me.rdoRndNum.Location = New System.Drawing.Point(8, 29)
        Me.rdoRndNum.Name = "rdoRndNum"
        Me.rdoRndNum.Size = New System.Drawing.Size(155, 17)
        Me.rdoRndNum.TabIndex = 6
        Me.rdoRndNum.Text = "Random-Number Generator"
        Me.rdoRndNum.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 98)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(254, 20)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxzy1234567890!@#$%^&*()_+-={}|" & _
            "[]\:"";'<>?,./`~"
        Me.TextBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(173, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Password Length"
        '
        'passwordLength
        '
        Me.passwordLength.Location = New System.Drawing.Point(176, 71)
        Me.passwordLength.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.passwordLength.Name = "passwordLength"
        Me.passwordLength.Size = New System.Drawing.Size(59, 20)
        Me.passwordLength.TabIndex = 3
        Me.passwordLength.ThousandsSeparator = True
        Me.passwordLength.Value = New Decimal(New Integer() {8, 0, 0, 0})
        Me.passwordLength.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Please select one the following random key generators"
        '
        'rdoString
        '
        Me.rdoString.AutoSize = True
        Me.rdoString.Checked = True
        Me.rdoString.Location = New System.Drawing.Point(8, 75)
        Me.rdoString.Name = "rdoString"
        Me.rdoString.Size = New System.Drawing.Size(136, 17)
        Me.rdoString.TabIndex = 1
        Me.rdoString.TabStop = True
        Me.rdoString.Text = "Random Key Generator"
        Me.rdoString.UseVisualStyleBackColor = True
        '
        'rdoASC
        '
        Me.rdoASC.AutoSize = True
        Me.rdoASC.Location = New System.Drawing.Point(8, 52)
        Me.rdoASC.Name = "rdoASC"
        Me.rdoASC.Size = New System.Drawing.Size(147, 17)
        Me.rdoASC.TabIndex = 0
        Me.rdoASC.Text = "Pseudo-random generator"
        Me.rdoASC.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.RadioButton6)
        Me.TabPage4.Controls.Add(Me.RadioButton5)
        Me.TabPage4.Controls.Add(Me.RadioButton4)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Controls.Add(Me.chkCipherPassword)
        Me.TabPage4.Controls.Add(Me.chkPlainPassword)
        Me.TabPage4.Controls.Add(Me.chkCipherFont)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.chkPlainFont)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(273, 130)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Other"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(104, 107)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton6.TabIndex = 22
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "UPPER"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(104, 87)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton5.TabIndex = 21
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Normal"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(104, 66)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton4.TabIndex = 20
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "lower"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(0, 37)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton3.TabIndex = 19
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "UPPER"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(0, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton2.TabIndex = 18
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Normal"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton1.TabIndex = 17
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "lower"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(104, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(70, 56)
        Me.Panel1.TabIndex = 17
        '
        'chkCipherPassword
        '
        Me.chkCipherPassword.AutoSize = True
        Me.chkCipherPassword.Location = New System.Drawing.Point(6, 101)
        Me.chkCipherPassword.Name = "chkCipherPassword"
        Me.chkCipherPassword.Size = New System.Drawing.Size(72, 17)
        Me.chkCipherPassword.TabIndex = 14
        Me.chkCipherPassword.Text = "Password"
        Me.chkCipherPassword.UseVisualStyleBackColor = True
        '
        'chkPlainPassword
        '
        Me.chkPlainPassword.AutoSize = True
        Me.chkPlainPassword.Location = New System.Drawing.Point(6, 42)
        Me.chkPlainPassword.Name = "chkPlainPassword"
        Me.chkPlainPassword.Size = New System.Drawing.Size(72, 17)
        Me.chkPlainPassword.TabIndex = 13
        Me.chkPlainPassword.Text = "Password"
        Me.chkPlainPassword.UseVisualStyleBackColor = True
        '
        'chkCipherFont
        '
        Me.chkCipherFont.AutoSize = True
        Me.chkCipherFont.Location = New System.Drawing.Point(6, 82)
        Me.chkCipherFont.Name = "chkCipherFont"
        Me.chkCipherFont.Size = New System.Drawing.Size(47, 17)
        Me.chkCipherFont.TabIndex = 12
        Me.chkCipherFont.Text = "Font"
        Me.chkCipherFont.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Ciphertext Textbox"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Plaintext Textbox"
        '
        'chkPlainFont
        '
        Me.chkPlainFont.AutoSize = True
        Me.chkPlainFont.Location = New System.Drawing.Point(6, 19)
        Me.chkPlainFont.Name = "chkPlainFont"
        Me.chkPlainFont.Size = New System.Drawing.Size(47, 17)
        Me.chkPlainFont.TabIndex = 9
        Me.chkPlainFont.Text = "Font"
        Me.chkPlainFont.UseVisualStyleBackColor = True
        '
        'chkFileWarning
        '
        Me.chkFileWarning.AutoSize = True
        Me.chkFileWarning.Location = New System.Drawing.Point(6, 88)
        Me.chkFileWarning.Name = "chkFileWarning"
        Me.chkFileWarning.Size = New System.Drawing.Size(166, 17)
        Me.chkFileWarning.TabIndex = 8
        Me.chkFileWarning.Text = "Encrypt\Decrypt File Warning"
        Me.chkFileWarning.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(278, 152)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.passwordLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents chkDisableLog As System.Windows.Forms.CheckBox
    Friend WithEvents passwordLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoString As System.Windows.Forms.RadioButton
    Friend WithEvents rdoASC As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdoRndNum As System.Windows.Forms.RadioButton
    Friend WithEvents chkWordWrap As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewStatus As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkCountWord As System.Windows.Forms.CheckBox
    Friend WithEvents chkCountChar As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents chkCipherFont As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkPlainFont As System.Windows.Forms.CheckBox
    Friend WithEvents chkCipherPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlainPassword As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents chkNotify As System.Windows.Forms.CheckBox
    Friend WithEvents chkDragDrop As System.Windows.Forms.CheckBox
    Friend WithEvents chkFileWarning As System.Windows.Forms.CheckBox
End Class
