<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEncryptDecryptFile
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
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TxtDecryptionPassword = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.CmdBrowse35 = New System.Windows.Forms.Button
        Me.TxtFilePath = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtFileToDecrypt = New System.Windows.Forms.TextBox
        Me.btnBrowseDecrypt = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPassDecrypt = New System.Windows.Forms.TextBox
        Me.txtConPassDecrypt = New System.Windows.Forms.TextBox
        Me.btnDecryptRijndael = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDestinationDecrypt = New System.Windows.Forms.TextBox
        Me.btnChangeDecrypt = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtFileToEncrypt = New System.Windows.Forms.TextBox
        Me.btnBrowseEncrypt = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPassEncrypt = New System.Windows.Forms.TextBox
        Me.txtConPassEncrypt = New System.Windows.Forms.TextBox
        Me.btnEncrypt = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDestinationEncrypt = New System.Windows.Forms.TextBox
        Me.btnChangeEncrypt = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtInputDecryptFile = New System.Windows.Forms.TextBox
        Me.txtOutputDecryptFile = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkDelDecrypt = New System.Windows.Forms.CheckBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Button7 = New System.Windows.Forms.Button
        Me.textbox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.txtDictLocation = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.chkDelEncrypt = New System.Windows.Forms.CheckBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtDecryptFileName = New System.Windows.Forms.TextBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.TxtDecryptPassword = New System.Windows.Forms.TextBox
        Me.CmdDecryption = New System.Windows.Forms.Button
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.CdmEncryption = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtFileName = New System.Windows.Forms.TextBox
        Me.CmdBrowse = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtPassword = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtConfirmPassword = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.EncryptBar = New System.Windows.Forms.ProgressBar
        Me.btnGeneratePassword = New System.Windows.Forms.Button
        Me.chkDeleteOrig = New System.Windows.Forms.CheckBox
        Me.cboAngorithm1 = New System.Windows.Forms.ComboBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.btnEncrypter = New System.Windows.Forms.Button
        Me.verifypassword = New System.Windows.Forms.TextBox
        Me.password = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.OUTputFile = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.inputFILE = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DecryptBar = New System.Windows.Forms.ProgressBar
        Me.chkDeleteEncrypted = New System.Windows.Forms.CheckBox
        Me.cboAlgorithm2 = New System.Windows.Forms.ComboBox
        Me.btnBrowse2 = New System.Windows.Forms.Button
        Me.btnDecrypter = New System.Windows.Forms.Button
        Me.verifypassword2 = New System.Windows.Forms.TextBox
        Me.password2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.OriginalFile = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.EncryptedFile = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TxtDecryptionPassword
        '
        Me.TxtDecryptionPassword.Location = New System.Drawing.Point(178, 53)
        Me.TxtDecryptionPassword.MaxLength = 30
        Me.TxtDecryptionPassword.Name = "TxtDecryptionPassword"
        Me.TxtDecryptionPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtDecryptionPassword.Size = New System.Drawing.Size(162, 20)
        Me.TxtDecryptionPassword.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(59, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Decryption Password :"
        '
        'CmdBrowse35
        '
        Me.CmdBrowse35.Location = New System.Drawing.Point(347, 13)
        Me.CmdBrowse35.Name = "CmdBrowse35"
        Me.CmdBrowse35.Size = New System.Drawing.Size(33, 19)
        Me.CmdBrowse35.TabIndex = 2
        Me.CmdBrowse35.Text = "..."
        Me.CmdBrowse35.UseVisualStyleBackColor = True
        '
        'TxtFilePath
        '
        Me.TxtFilePath.Location = New System.Drawing.Point(62, 13)
        Me.TxtFilePath.Name = "TxtFilePath"
        Me.TxtFilePath.Size = New System.Drawing.Size(278, 20)
        Me.TxtFilePath.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "File path :"
        '
        'TabPage4
        '
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(411, 123)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Decrypt"
        '
        'txtFileToDecrypt
        '
        Me.txtFileToDecrypt.Location = New System.Drawing.Point(104, 8)
        Me.txtFileToDecrypt.Name = "txtFileToDecrypt"
        Me.txtFileToDecrypt.ReadOnly = True
        Me.txtFileToDecrypt.Size = New System.Drawing.Size(222, 20)
        Me.txtFileToDecrypt.TabIndex = 12
        '
        'btnBrowseDecrypt
        '
        Me.btnBrowseDecrypt.Location = New System.Drawing.Point(332, 8)
        Me.btnBrowseDecrypt.Name = "btnBrowseDecrypt"
        Me.btnBrowseDecrypt.Size = New System.Drawing.Size(72, 21)
        Me.btnBrowseDecrypt.TabIndex = 13
        Me.btnBrowseDecrypt.Text = "Browse"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(-8, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPassDecrypt
        '
        Me.txtPassDecrypt.Location = New System.Drawing.Point(104, 64)
        Me.txtPassDecrypt.Name = "txtPassDecrypt"
        Me.txtPassDecrypt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassDecrypt.Size = New System.Drawing.Size(222, 20)
        Me.txtPassDecrypt.TabIndex = 17
        '
        'txtConPassDecrypt
        '
        Me.txtConPassDecrypt.Location = New System.Drawing.Point(104, 88)
        Me.txtConPassDecrypt.Name = "txtConPassDecrypt"
        Me.txtConPassDecrypt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConPassDecrypt.Size = New System.Drawing.Size(222, 20)
        Me.txtConPassDecrypt.TabIndex = 18
        '
        'btnDecryptRijndael
        '
        Me.btnDecryptRijndael.Enabled = False
        Me.btnDecryptRijndael.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDecryptRijndael.Location = New System.Drawing.Point(332, 76)
        Me.btnDecryptRijndael.Name = "btnDecryptRijndael"
        Me.btnDecryptRijndael.Size = New System.Drawing.Size(72, 32)
        Me.btnDecryptRijndael.TabIndex = 19
        Me.btnDecryptRijndael.Text = "Decrypt"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDestinationDecrypt
        '
        Me.txtDestinationDecrypt.Location = New System.Drawing.Point(104, 32)
        Me.txtDestinationDecrypt.Name = "txtDestinationDecrypt"
        Me.txtDestinationDecrypt.ReadOnly = True
        Me.txtDestinationDecrypt.Size = New System.Drawing.Size(222, 20)
        Me.txtDestinationDecrypt.TabIndex = 21
        '
        'btnChangeDecrypt
        '
        Me.btnChangeDecrypt.Enabled = False
        Me.btnChangeDecrypt.Location = New System.Drawing.Point(332, 32)
        Me.btnChangeDecrypt.Name = "btnChangeDecrypt"
        Me.btnChangeDecrypt.Size = New System.Drawing.Size(72, 20)
        Me.btnChangeDecrypt.TabIndex = 22
        Me.btnChangeDecrypt.Text = "Change"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(411, 123)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Encrypt"
        '
        'txtFileToEncrypt
        '
        Me.txtFileToEncrypt.Location = New System.Drawing.Point(104, 8)
        Me.txtFileToEncrypt.Name = "txtFileToEncrypt"
        Me.txtFileToEncrypt.ReadOnly = True
        Me.txtFileToEncrypt.Size = New System.Drawing.Size(222, 20)
        Me.txtFileToEncrypt.TabIndex = 1
        '
        'btnBrowseEncrypt
        '
        Me.btnBrowseEncrypt.Location = New System.Drawing.Point(332, 7)
        Me.btnBrowseEncrypt.Name = "btnBrowseEncrypt"
        Me.btnBrowseEncrypt.Size = New System.Drawing.Size(72, 21)
        Me.btnBrowseEncrypt.TabIndex = 2
        Me.btnBrowseEncrypt.Text = "Browse"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(-8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPassEncrypt
        '
        Me.txtPassEncrypt.Location = New System.Drawing.Point(104, 64)
        Me.txtPassEncrypt.Name = "txtPassEncrypt"
        Me.txtPassEncrypt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassEncrypt.Size = New System.Drawing.Size(222, 20)
        Me.txtPassEncrypt.TabIndex = 6
        '
        'txtConPassEncrypt
        '
        Me.txtConPassEncrypt.Location = New System.Drawing.Point(104, 88)
        Me.txtConPassEncrypt.Name = "txtConPassEncrypt"
        Me.txtConPassEncrypt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConPassEncrypt.Size = New System.Drawing.Size(222, 20)
        Me.txtConPassEncrypt.TabIndex = 7
        '
        'btnEncrypt
        '
        Me.btnEncrypt.Enabled = False
        Me.btnEncrypt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEncrypt.Location = New System.Drawing.Point(332, 72)
        Me.btnEncrypt.Name = "btnEncrypt"
        Me.btnEncrypt.Size = New System.Drawing.Size(72, 32)
        Me.btnEncrypt.TabIndex = 8
        Me.btnEncrypt.Text = "Encrypt"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDestinationEncrypt
        '
        Me.txtDestinationEncrypt.Location = New System.Drawing.Point(104, 32)
        Me.txtDestinationEncrypt.Name = "txtDestinationEncrypt"
        Me.txtDestinationEncrypt.ReadOnly = True
        Me.txtDestinationEncrypt.Size = New System.Drawing.Size(222, 20)
        Me.txtDestinationEncrypt.TabIndex = 10
        '
        'btnChangeEncrypt
        '
        Me.btnChangeEncrypt.Enabled = False
        Me.btnChangeEncrypt.Location = New System.Drawing.Point(332, 31)
        Me.btnChangeEncrypt.Name = "btnChangeEncrypt"
        Me.btnChangeEncrypt.Size = New System.Drawing.Size(72, 21)
        Me.btnChangeEncrypt.TabIndex = 11
        Me.btnChangeEncrypt.Text = "Change"
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(415, 147)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Decrypt"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(337, 114)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Decrypt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtInputDecryptFile
        '
        Me.txtInputDecryptFile.Location = New System.Drawing.Point(6, 49)
        Me.txtInputDecryptFile.Name = "txtInputDecryptFile"
        Me.txtInputDecryptFile.ReadOnly = True
        Me.txtInputDecryptFile.Size = New System.Drawing.Size(325, 20)
        Me.txtInputDecryptFile.TabIndex = 1
        '
        'txtOutputDecryptFile
        '
        Me.txtOutputDecryptFile.Location = New System.Drawing.Point(6, 88)
        Me.txtOutputDecryptFile.Name = "txtOutputDecryptFile"
        Me.txtOutputDecryptFile.ReadOnly = True
        Me.txtOutputDecryptFile.Size = New System.Drawing.Size(325, 20)
        Me.txtOutputDecryptFile.TabIndex = 2
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(337, 46)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Browse"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(337, 85)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "Browse"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 13)
        Me.Label10.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 13)
        Me.Label9.TabIndex = 6
        '
        'chkDelDecrypt
        '
        Me.chkDelDecrypt.AutoSize = True
        Me.chkDelDecrypt.Location = New System.Drawing.Point(125, 118)
        Me.chkDelDecrypt.Name = "chkDelDecrypt"
        Me.chkDelDecrypt.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkDelDecrypt.Size = New System.Drawing.Size(206, 17)
        Me.chkDelDecrypt.TabIndex = 7
        Me.chkDelDecrypt.Text = "Delete Encrypted File After Decryption"
        Me.chkDelDecrypt.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(415, 147)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Encrypt"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(330, 16)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 10
        Me.Button7.Text = "Browse"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'textbox1
        '
        Me.textbox1.Location = New System.Drawing.Point(6, 19)
        Me.textbox1.Name = "textbox1"
        Me.textbox1.ReadOnly = True
        Me.textbox1.Size = New System.Drawing.Size(321, 20)
        Me.textbox1.TabIndex = 11
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(6, 58)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(318, 20)
        Me.TextBox2.TabIndex = 12
        '
        'txtDictLocation
        '
        Me.txtDictLocation.Location = New System.Drawing.Point(6, 97)
        Me.txtDictLocation.Name = "txtDictLocation"
        Me.txtDictLocation.ReadOnly = True
        Me.txtDictLocation.Size = New System.Drawing.Size(318, 20)
        Me.txtDictLocation.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 13)
        Me.Label11.TabIndex = 16
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(330, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Browse"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(330, 95)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "Browse"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(330, 119)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 19
        Me.Button4.Text = "Encrypt"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'chkDelEncrypt
        '
        Me.chkDelEncrypt.AutoSize = True
        Me.chkDelEncrypt.Location = New System.Drawing.Point(132, 123)
        Me.chkDelEncrypt.Name = "chkDelEncrypt"
        Me.chkDelEncrypt.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkDelEncrypt.Size = New System.Drawing.Size(192, 17)
        Me.chkDelEncrypt.TabIndex = 20
        Me.chkDelEncrypt.Text = "Delete Original File After Encryption"
        Me.chkDelEncrypt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDelEncrypt.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(418, 148)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Decrypt"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(390, 88)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 13)
        Me.Label20.TabIndex = 0
        '
        'TxtDecryptFileName
        '
        Me.TxtDecryptFileName.Location = New System.Drawing.Point(63, 13)
        Me.TxtDecryptFileName.Name = "TxtDecryptFileName"
        Me.TxtDecryptFileName.Size = New System.Drawing.Size(278, 20)
        Me.TxtDecryptFileName.TabIndex = 1
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(347, 13)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(33, 19)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "..."
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 13)
        Me.Label19.TabIndex = 3
        '
        'TxtDecryptPassword
        '
        Me.TxtDecryptPassword.Location = New System.Drawing.Point(122, 53)
        Me.TxtDecryptPassword.MaxLength = 30
        Me.TxtDecryptPassword.Name = "TxtDecryptPassword"
        Me.TxtDecryptPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtDecryptPassword.Size = New System.Drawing.Size(218, 20)
        Me.TxtDecryptPassword.TabIndex = 4
        '
        'CmdDecryption
        '
        Me.CmdDecryption.Location = New System.Drawing.Point(286, 114)
        Me.CmdDecryption.Name = "CmdDecryption"
        Me.CmdDecryption.Size = New System.Drawing.Size(115, 28)
        Me.CmdDecryption.TabIndex = 21
        Me.CmdDecryption.Text = "Decrypt"
        Me.CmdDecryption.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(418, 148)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Encrypt"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'CdmEncryption
        '
        Me.CdmEncryption.Location = New System.Drawing.Point(297, 114)
        Me.CdmEncryption.Name = "CdmEncryption"
        Me.CdmEncryption.Size = New System.Drawing.Size(115, 28)
        Me.CdmEncryption.TabIndex = 14
        Me.CdmEncryption.Text = "Encrypt"
        Me.CdmEncryption.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 102)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 0
        '
        'TxtFileName
        '
        Me.TxtFileName.Location = New System.Drawing.Point(62, 13)
        Me.TxtFileName.Name = "TxtFileName"
        Me.TxtFileName.Size = New System.Drawing.Size(278, 20)
        Me.TxtFileName.TabIndex = 1
        '
        'CmdBrowse
        '
        Me.CmdBrowse.Location = New System.Drawing.Point(347, 13)
        Me.CmdBrowse.Name = "CmdBrowse"
        Me.CmdBrowse.Size = New System.Drawing.Size(33, 19)
        Me.CmdBrowse.TabIndex = 2
        Me.CmdBrowse.Text = "..."
        Me.CmdBrowse.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(37, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 3
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(102, 43)
        Me.TxtPassword.MaxLength = 30
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(238, 20)
        Me.TxtPassword.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(-1, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 5
        '
        'TxtConfirmPassword
        '
        Me.TxtConfirmPassword.Location = New System.Drawing.Point(102, 76)
        Me.TxtConfirmPassword.MaxLength = 30
        Me.TxtConfirmPassword.Name = "TxtConfirmPassword"
        Me.TxtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtConfirmPassword.Size = New System.Drawing.Size(238, 20)
        Me.TxtConfirmPassword.TabIndex = 6
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(413, 208)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.EncryptBar)
        Me.TabPage1.Controls.Add(Me.btnGeneratePassword)
        Me.TabPage1.Controls.Add(Me.chkDeleteOrig)
        Me.TabPage1.Controls.Add(Me.cboAngorithm1)
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.TabPage1.Controls.Add(Me.btnEncrypter)
        Me.TabPage1.Controls.Add(Me.verifypassword)
        Me.TabPage1.Controls.Add(Me.password)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.OUTputFile)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.inputFILE)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(405, 182)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Encrypt"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'EncryptBar
        '
        Me.EncryptBar.Location = New System.Drawing.Point(6, 159)
        Me.EncryptBar.Name = "EncryptBar"
        Me.EncryptBar.Size = New System.Drawing.Size(388, 20)
        Me.EncryptBar.TabIndex = 1
        '
        'btnGeneratePassword
        '
        Me.btnGeneratePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneratePassword.Location = New System.Drawing.Point(319, 65)
        Me.btnGeneratePassword.Name = "btnGeneratePassword"
        Me.btnGeneratePassword.Size = New System.Drawing.Size(75, 36)
        Me.btnGeneratePassword.TabIndex = 1
        Me.btnGeneratePassword.Text = "Generate Password"
        Me.btnGeneratePassword.UseVisualStyleBackColor = True
        '
        'chkDeleteOrig
        '
        Me.chkDeleteOrig.AutoSize = True
        Me.chkDeleteOrig.Checked = True
        Me.chkDeleteOrig.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDeleteOrig.Location = New System.Drawing.Point(113, 7)
        Me.chkDeleteOrig.Name = "chkDeleteOrig"
        Me.chkDeleteOrig.Size = New System.Drawing.Size(120, 17)
        Me.chkDeleteOrig.TabIndex = 10
        Me.chkDeleteOrig.Text = "Delete Oringinal File"
        Me.chkDeleteOrig.UseVisualStyleBackColor = True
        '
        'cboAngorithm1
        '
        Me.cboAngorithm1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAngorithm1.FormattingEnabled = True
        Me.cboAngorithm1.Items.AddRange(New Object() {"Blowfish", "Twofish", "Rijndael", "DES", "Triple-DES", "RC2", "Dictionary"})
        Me.cboAngorithm1.Location = New System.Drawing.Point(239, 5)
        Me.cboAngorithm1.Name = "cboAngorithm1"
        Me.cboAngorithm1.Size = New System.Drawing.Size(76, 21)
        Me.cboAngorithm1.TabIndex = 9
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(319, 27)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 7
        Me.Button9.Text = "Browse"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'btnEncrypter
        '
        Me.btnEncrypter.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEncrypter.Location = New System.Drawing.Point(319, 107)
        Me.btnEncrypter.Name = "btnEncrypter"
        Me.btnEncrypter.Size = New System.Drawing.Size(75, 47)
        Me.btnEncrypter.TabIndex = 6
        Me.btnEncrypter.Text = "Encrypt"
        Me.btnEncrypter.UseVisualStyleBackColor = True
        '
        'verifypassword
        '
        Me.verifypassword.Location = New System.Drawing.Point(8, 134)
        Me.verifypassword.Name = "verifypassword"
        Me.verifypassword.Size = New System.Drawing.Size(307, 20)
        Me.verifypassword.TabIndex = 4
        Me.verifypassword.UseSystemPasswordChar = True
        '
        'password
        '
        Me.password.Location = New System.Drawing.Point(8, 108)
        Me.password.Name = "password"
        Me.password.Size = New System.Drawing.Size(307, 20)
        Me.password.TabIndex = 3
        Me.password.UseSystemPasswordChar = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Password"
        '
        'OUTputFile
        '
        Me.OUTputFile.Location = New System.Drawing.Point(6, 68)
        Me.OUTputFile.Name = "OUTputFile"
        Me.OUTputFile.ReadOnly = True
        Me.OUTputFile.Size = New System.Drawing.Size(309, 20)
        Me.OUTputFile.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Encrypted File"
        '
        'inputFILE
        '
        Me.inputFILE.Location = New System.Drawing.Point(6, 29)
        Me.inputFILE.Name = "inputFILE"
        Me.inputFILE.ReadOnly = True
        Me.inputFILE.Size = New System.Drawing.Size(309, 20)
        Me.inputFILE.TabIndex = 1
        Me.inputFILE.Text = "Click the browse button to select a file to encrypt..."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Original File"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DecryptBar)
        Me.TabPage2.Controls.Add(Me.chkDeleteEncrypted)
        Me.TabPage2.Controls.Add(Me.cboAlgorithm2)
        Me.TabPage2.Controls.Add(Me.btnBrowse2)
        Me.TabPage2.Controls.Add(Me.btnDecrypter)
        Me.TabPage2.Controls.Add(Me.verifypassword2)
        Me.TabPage2.Controls.Add(Me.password2)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.OriginalFile)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.EncryptedFile)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(405, 182)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Decrypt"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DecryptBar
        '
        Me.DecryptBar.Location = New System.Drawing.Point(6, 159)
        Me.DecryptBar.Name = "DecryptBar"
        Me.DecryptBar.Size = New System.Drawing.Size(388, 20)
        Me.DecryptBar.TabIndex = 22
        '
        'chkDeleteEncrypted
        '
        Me.chkDeleteEncrypted.AutoSize = True
        Me.chkDeleteEncrypted.Location = New System.Drawing.Point(106, 8)
        Me.chkDeleteEncrypted.Name = "chkDeleteEncrypted"
        Me.chkDeleteEncrypted.Size = New System.Drawing.Size(127, 17)
        Me.chkDeleteEncrypted.TabIndex = 21
        Me.chkDeleteEncrypted.Text = "Delete Encrypted File"
        Me.chkDeleteEncrypted.UseVisualStyleBackColor = True
        '
        'cboAlgorithm2
        '
        Me.cboAlgorithm2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlgorithm2.FormattingEnabled = True
        Me.cboAlgorithm2.Items.AddRange(New Object() {"Blowfish", "Twofish", "Rijndael", "DES", "Triple-DES", "RC2", "Dictionary"})
        Me.cboAlgorithm2.Location = New System.Drawing.Point(239, 6)
        Me.cboAlgorithm2.Name = "cboAlgorithm2"
        Me.cboAlgorithm2.Size = New System.Drawing.Size(76, 21)
        Me.cboAlgorithm2.TabIndex = 20
        '
        'btnBrowse2
        '
        Me.btnBrowse2.Location = New System.Drawing.Point(319, 28)
        Me.btnBrowse2.Name = "btnBrowse2"
        Me.btnBrowse2.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse2.TabIndex = 18
        Me.btnBrowse2.Text = "Browse"
        Me.btnBrowse2.UseVisualStyleBackColor = True
        '
        'btnDecrypter
        '
        Me.btnDecrypter.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDecrypter.Location = New System.Drawing.Point(319, 107)
        Me.btnDecrypter.Name = "btnDecrypter"
        Me.btnDecrypter.Size = New System.Drawing.Size(75, 47)
        Me.btnDecrypter.TabIndex = 17
        Me.btnDecrypter.Text = "Decrypt"
        Me.btnDecrypter.UseVisualStyleBackColor = True
        '
        'verifypassword2
        '
        Me.verifypassword2.Location = New System.Drawing.Point(8, 134)
        Me.verifypassword2.Name = "verifypassword2"
        Me.verifypassword2.Size = New System.Drawing.Size(307, 20)
        Me.verifypassword2.TabIndex = 16
        Me.verifypassword2.UseSystemPasswordChar = True
        '
        'password2
        '
        Me.password2.Location = New System.Drawing.Point(8, 108)
        Me.password2.Name = "password2"
        Me.password2.Size = New System.Drawing.Size(307, 20)
        Me.password2.TabIndex = 14
        Me.password2.UseSystemPasswordChar = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 92)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 13)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Password"
        '
        'OriginalFile
        '
        Me.OriginalFile.Location = New System.Drawing.Point(6, 69)
        Me.OriginalFile.Name = "OriginalFile"
        Me.OriginalFile.ReadOnly = True
        Me.OriginalFile.Size = New System.Drawing.Size(309, 20)
        Me.OriginalFile.TabIndex = 12
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Original File"
        '
        'EncryptedFile
        '
        Me.EncryptedFile.Location = New System.Drawing.Point(6, 30)
        Me.EncryptedFile.Name = "EncryptedFile"
        Me.EncryptedFile.ReadOnly = True
        Me.EncryptedFile.Size = New System.Drawing.Size(309, 20)
        Me.EncryptedFile.TabIndex = 11
        Me.EncryptedFile.Text = "Click the browse button to decrypt a encrypted file..."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 14)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(74, 13)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Encrypted File"
        '
        'frmEncryptDecryptFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 206)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEncryptDecryptFile"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Encrypt\Decrypt File"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TxtDecryptionPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CmdBrowse35 As System.Windows.Forms.Button
    Friend WithEvents TxtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents txtFileToDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseDecrypt As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPassDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents txtConPassDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents btnDecryptRijndael As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDestinationDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents btnChangeDecrypt As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txtFileToEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseEncrypt As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents txtConPassEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents btnEncrypt As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDestinationEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents btnChangeEncrypt As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtInputDecryptFile As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputDecryptFile As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkDelDecrypt As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents textbox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDictLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents chkDelEncrypt As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtDecryptFileName As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtDecryptPassword As System.Windows.Forms.TextBox
    Friend WithEvents CmdDecryption As System.Windows.Forms.Button
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents CdmEncryption As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtFileName As System.Windows.Forms.TextBox
    Friend WithEvents CmdBrowse As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents inputFILE As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents OUTputFile As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnEncrypter As System.Windows.Forms.Button
    Friend WithEvents verifypassword As System.Windows.Forms.TextBox
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents cboAngorithm1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAlgorithm2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnBrowse2 As System.Windows.Forms.Button
    Friend WithEvents btnDecrypter As System.Windows.Forms.Button
    Friend WithEvents verifypassword2 As System.Windows.Forms.TextBox
    Friend WithEvents password2 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents OriginalFile As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EncryptedFile As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents chkDeleteOrig As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeleteEncrypted As System.Windows.Forms.CheckBox
    Friend WithEvents btnGeneratePassword As System.Windows.Forms.Button
    Friend WithEvents EncryptBar As System.Windows.Forms.ProgressBar
    Friend WithEvents DecryptBar As System.Windows.Forms.ProgressBar
End Class
