Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolmnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.plaintextmnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ciphertextmnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlainTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CipherTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaintextToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CiphertextToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Exitmnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProtectCodeMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileWatcherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnagramCountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EncryptDecryptFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneratePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateRandomKeysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblInputCount = New System.Windows.Forms.Label()
        Me.lblInputWord = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPlainText = New System.Windows.Forms.TextBox()
        Me.lblOutputWord = New System.Windows.Forms.Label()
        Me.txtCipherText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblOutputCount = New System.Windows.Forms.Label()
        Me.cboDictionary = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowSecurityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideKey2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowKey1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowKey2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendInstructionsToBackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DecipherToBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.EncipherToBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.readkey1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.readkey2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.conExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtKey1 = New System.Windows.Forms.TextBox()
        Me.btnDecipher = New System.Windows.Forms.Button()
        Me.txtKey2 = New System.Windows.Forms.TextBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.txtKey3 = New System.Windows.Forms.TextBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.cboAlgorithm = New System.Windows.Forms.ComboBox()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.lblInformationStrip = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.btnEncipher = New System.Windows.Forms.Button()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.HelpProvider = New System.Windows.Forms.HelpProvider()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.AllowDrop = True
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem1, Me.ToolsToolStripMenuItem, Me.EncryptDecryptFileToolStripMenuItem, Me.KeysToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip.Size = New System.Drawing.Size(819, 24)
        Me.MenuStrip.TabIndex = 4
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolmnu, Me.toolStripSeparator, Me.ToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.toolStripSeparator2, Me.ToolStripMenuItem2, Me.ToolStripSeparator7, Me.Exitmnu})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolmnu
        '
        Me.NewToolmnu.Image = CType(resources.GetObject("NewToolmnu.Image"), System.Drawing.Image)
        Me.NewToolmnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolmnu.Name = "NewToolmnu"
        Me.NewToolmnu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolmnu.Size = New System.Drawing.Size(140, 22)
        Me.NewToolmnu.Text = "&New"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(137, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.plaintextmnu, Me.ciphertextmnu})
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem1.Text = "&Open"
        '
        'plaintextmnu
        '
        Me.plaintextmnu.Name = "plaintextmnu"
        Me.plaintextmnu.Size = New System.Drawing.Size(130, 22)
        Me.plaintextmnu.Text = "Plain Text"
        '
        'ciphertextmnu
        '
        Me.ciphertextmnu.Name = "ciphertextmnu"
        Me.ciphertextmnu.Size = New System.Drawing.Size(130, 22)
        Me.ciphertextmnu.Text = "Cipher Text"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlainTextToolStripMenuItem, Me.CipherTextToolStripMenuItem})
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'PlainTextToolStripMenuItem
        '
        Me.PlainTextToolStripMenuItem.Name = "PlainTextToolStripMenuItem"
        Me.PlainTextToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.PlainTextToolStripMenuItem.Text = "Plain Text"
        '
        'CipherTextToolStripMenuItem
        '
        Me.CipherTextToolStripMenuItem.Name = "CipherTextToolStripMenuItem"
        Me.CipherTextToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CipherTextToolStripMenuItem.Text = "Cipher Text"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(137, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlaintextToolStripMenuItem2, Me.CiphertextToolStripMenuItem2})
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem2.Text = "&Print"
        '
        'PlaintextToolStripMenuItem2
        '
        Me.PlaintextToolStripMenuItem2.Name = "PlaintextToolStripMenuItem2"
        Me.PlaintextToolStripMenuItem2.Size = New System.Drawing.Size(125, 22)
        Me.PlaintextToolStripMenuItem2.Text = "Plaintext"
        '
        'CiphertextToolStripMenuItem2
        '
        Me.CiphertextToolStripMenuItem2.Name = "CiphertextToolStripMenuItem2"
        Me.CiphertextToolStripMenuItem2.Size = New System.Drawing.Size(125, 22)
        Me.CiphertextToolStripMenuItem2.Text = "Ciphertext"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(137, 6)
        '
        'Exitmnu
        '
        Me.Exitmnu.Name = "Exitmnu"
        Me.Exitmnu.Size = New System.Drawing.Size(140, 22)
        Me.Exitmnu.Text = "E&xit"
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(56, 20)
        Me.OptionsToolStripMenuItem1.Text = "&Options"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProtectCodeMasterToolStripMenuItem, Me.RandToolStripMenuItem, Me.FileWatcherToolStripMenuItem, Me.AnagramCountToolStripMenuItem, Me.LogToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'ProtectCodeMasterToolStripMenuItem
        '
        Me.ProtectCodeMasterToolStripMenuItem.Name = "ProtectCodeMasterToolStripMenuItem"
        Me.ProtectCodeMasterToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ProtectCodeMasterToolStripMenuItem.Text = "Protect Code Master"
        '
        'RandToolStripMenuItem
        '
        Me.RandToolStripMenuItem.Name = "RandToolStripMenuItem"
        Me.RandToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.RandToolStripMenuItem.Text = "Random Number Generator"
        '
        'FileWatcherToolStripMenuItem
        '
        Me.FileWatcherToolStripMenuItem.Name = "FileWatcherToolStripMenuItem"
        Me.FileWatcherToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FileWatcherToolStripMenuItem.Text = "File Watcher"
        '
        'AnagramCountToolStripMenuItem
        '
        Me.AnagramCountToolStripMenuItem.Name = "AnagramCountToolStripMenuItem"
        Me.AnagramCountToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AnagramCountToolStripMenuItem.Text = "Count Ciphertext Characters"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.LogToolStripMenuItem.Text = "Log"
        '
        'EncryptDecryptFileToolStripMenuItem
        '
        Me.EncryptDecryptFileToolStripMenuItem.Name = "EncryptDecryptFileToolStripMenuItem"
        Me.EncryptDecryptFileToolStripMenuItem.Size = New System.Drawing.Size(117, 20)
        Me.EncryptDecryptFileToolStripMenuItem.Text = "Encrypt\Decrypt File"
        '
        'KeysToolStripMenuItem
        '
        Me.KeysToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneratePasswordToolStripMenuItem, Me.GenerateRandomKeysToolStripMenuItem})
        Me.KeysToolStripMenuItem.Name = "KeysToolStripMenuItem"
        Me.KeysToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.KeysToolStripMenuItem.Text = "Keys"
        '
        'GeneratePasswordToolStripMenuItem
        '
        Me.GeneratePasswordToolStripMenuItem.Name = "GeneratePasswordToolStripMenuItem"
        Me.GeneratePasswordToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.GeneratePasswordToolStripMenuItem.Text = "Generate Password"
        '
        'GenerateRandomKeysToolStripMenuItem
        '
        Me.GenerateRandomKeysToolStripMenuItem.Name = "GenerateRandomKeysToolStripMenuItem"
        Me.GenerateRandomKeysToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.GenerateRandomKeysToolStripMenuItem.Text = "Generate Random Keys"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndexToolStripMenuItem, Me.toolStripSeparator5, Me.AboutToolStripMenuItem, Me.CreditsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.IndexToolStripMenuItem.Text = "Online &Help"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(149, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'CreditsToolStripMenuItem
        '
        Me.CreditsToolStripMenuItem.Name = "CreditsToolStripMenuItem"
        Me.CreditsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CreditsToolStripMenuItem.Text = "Credits"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 27)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AllowDrop = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblInputCount)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblInputWord)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtPlainText)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AllowDrop = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblOutputWord)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCipherText)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblOutputCount)
        Me.SplitContainer1.Size = New System.Drawing.Size(795, 613)
        Me.SplitContainer1.SplitterDistance = 277
        Me.SplitContainer1.TabIndex = 10
        '
        'lblInputCount
        '
        Me.lblInputCount.AutoEllipsis = True
        Me.lblInputCount.AutoSize = True
        Me.lblInputCount.Location = New System.Drawing.Point(78, 0)
        Me.lblInputCount.Name = "lblInputCount"
        Me.lblInputCount.Size = New System.Drawing.Size(66, 13)
        Me.lblInputCount.TabIndex = 7
        Me.lblInputCount.Text = "0 characters"
        Me.lblInputCount.Visible = False
        '
        'lblInputWord
        '
        Me.lblInputWord.AutoEllipsis = True
        Me.lblInputWord.AutoSize = True
        Me.lblInputWord.Location = New System.Drawing.Point(150, 0)
        Me.lblInputWord.Name = "lblInputWord"
        Me.lblInputWord.Size = New System.Drawing.Size(44, 13)
        Me.lblInputWord.TabIndex = 9
        Me.lblInputWord.Text = "0 words"
        Me.lblInputWord.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblInputWord.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Plain Text"
        '
        'txtPlainText
        '
        Me.txtPlainText.AcceptsReturn = True
        Me.txtPlainText.AllowDrop = True
        Me.txtPlainText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPlainText.Location = New System.Drawing.Point(0, 16)
        Me.txtPlainText.MaxLength = 9999999
        Me.txtPlainText.Multiline = True
        Me.txtPlainText.Name = "txtPlainText"
        Me.txtPlainText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider.SetShowHelp(Me.txtPlainText, True)
        Me.txtPlainText.Size = New System.Drawing.Size(792, 267)
        Me.txtPlainText.TabIndex = 0
        '
        'lblOutputWord
        '
        Me.lblOutputWord.AutoEllipsis = True
        Me.lblOutputWord.AutoSize = True
        Me.lblOutputWord.Location = New System.Drawing.Point(150, 5)
        Me.lblOutputWord.Name = "lblOutputWord"
        Me.lblOutputWord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOutputWord.Size = New System.Drawing.Size(44, 13)
        Me.lblOutputWord.TabIndex = 10
        Me.lblOutputWord.Text = "0 words"
        Me.lblOutputWord.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOutputWord.Visible = False
        '
        'txtCipherText
        '
        Me.txtCipherText.AcceptsReturn = True
        Me.txtCipherText.AllowDrop = True
        Me.txtCipherText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCipherText.Location = New System.Drawing.Point(6, 24)
        Me.txtCipherText.MaxLength = 9999999
        Me.txtCipherText.Multiline = True
        Me.txtCipherText.Name = "txtCipherText"
        Me.txtCipherText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCipherText.Size = New System.Drawing.Size(792, 241)
        Me.txtCipherText.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Cipher Text"
        '
        'lblOutputCount
        '
        Me.lblOutputCount.AutoEllipsis = True
        Me.lblOutputCount.AutoSize = True
        Me.lblOutputCount.Location = New System.Drawing.Point(78, 5)
        Me.lblOutputCount.Name = "lblOutputCount"
        Me.lblOutputCount.Size = New System.Drawing.Size(66, 13)
        Me.lblOutputCount.TabIndex = 8
        Me.lblOutputCount.Text = "0 characters"
        Me.lblOutputCount.Visible = False
        '
        'cboDictionary
        '
        Me.cboDictionary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDictionary.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDictionary.FormattingEnabled = True
        Me.cboDictionary.Location = New System.Drawing.Point(125, 16)
        Me.cboDictionary.Name = "cboDictionary"
        Me.cboDictionary.Size = New System.Drawing.Size(240, 22)
        Me.cboDictionary.TabIndex = 15
        Me.cboDictionary.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(691, -2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 15)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Select Algorithm"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowSecurityToolStripMenuItem, Me.ToolStripSeparator8, Me.HideToolStripMenuItem, Me.HideKey2ToolStripMenuItem, Me.ToolStripSeparator1, Me.ShowKey1ToolStripMenuItem, Me.ShowKey2ToolStripMenuItem, Me.ToolStripSeparator4, Me.SendInstructionsToBackToolStripMenuItem, Me.DecipherToBack, Me.EncipherToBack, Me.ToolStripSeparator3, Me.readkey1, Me.readkey2, Me.ToolStripSeparator6, Me.conExit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(223, 276)
        '
        'ShowSecurityToolStripMenuItem
        '
        Me.ShowSecurityToolStripMenuItem.Name = "ShowSecurityToolStripMenuItem"
        Me.ShowSecurityToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ShowSecurityToolStripMenuItem.Text = "Show Dictionary Attack Sample"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(219, 6)
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.HideToolStripMenuItem.Text = "Hide Key1"
        '
        'HideKey2ToolStripMenuItem
        '
        Me.HideKey2ToolStripMenuItem.Name = "HideKey2ToolStripMenuItem"
        Me.HideKey2ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.HideKey2ToolStripMenuItem.Text = "Hide Key2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(219, 6)
        '
        'ShowKey1ToolStripMenuItem
        '
        Me.ShowKey1ToolStripMenuItem.Name = "ShowKey1ToolStripMenuItem"
        Me.ShowKey1ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ShowKey1ToolStripMenuItem.Text = "Show Key1"
        '
        'ShowKey2ToolStripMenuItem
        '
        Me.ShowKey2ToolStripMenuItem.Name = "ShowKey2ToolStripMenuItem"
        Me.ShowKey2ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ShowKey2ToolStripMenuItem.Text = "Show Key2"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(219, 6)
        '
        'SendInstructionsToBackToolStripMenuItem
        '
        Me.SendInstructionsToBackToolStripMenuItem.Name = "SendInstructionsToBackToolStripMenuItem"
        Me.SendInstructionsToBackToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.SendInstructionsToBackToolStripMenuItem.Text = "Send Instructions to back"
        '
        'DecipherToBack
        '
        Me.DecipherToBack.Name = "DecipherToBack"
        Me.DecipherToBack.Size = New System.Drawing.Size(222, 22)
        Me.DecipherToBack.Text = "Send Decipher to back"
        '
        'EncipherToBack
        '
        Me.EncipherToBack.Name = "EncipherToBack"
        Me.EncipherToBack.Size = New System.Drawing.Size(222, 22)
        Me.EncipherToBack.Text = "Send Encipher to back"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(219, 6)
        '
        'readkey1
        '
        Me.readkey1.Name = "readkey1"
        Me.readkey1.Size = New System.Drawing.Size(222, 22)
        Me.readkey1.Text = "Read Key1"
        '
        'readkey2
        '
        Me.readkey2.Name = "readkey2"
        Me.readkey2.Size = New System.Drawing.Size(222, 22)
        Me.readkey2.Text = "Read Key2"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(219, 6)
        '
        'conExit
        '
        Me.conExit.Name = "conExit"
        Me.conExit.Size = New System.Drawing.Size(222, 22)
        Me.conExit.Text = "Exit"
        '
        'txtKey1
        '
        Me.txtKey1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKey1.Location = New System.Drawing.Point(125, 16)
        Me.txtKey1.Name = "txtKey1"
        Me.txtKey1.Size = New System.Drawing.Size(404, 20)
        Me.txtKey1.TabIndex = 7
        '
        'btnDecipher
        '
        Me.btnDecipher.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDecipher.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDecipher.Location = New System.Drawing.Point(664, 41)
        Me.btnDecipher.Name = "btnDecipher"
        Me.btnDecipher.Size = New System.Drawing.Size(123, 39)
        Me.btnDecipher.TabIndex = 11
        Me.btnDecipher.Text = "&Decrypt"
        Me.btnDecipher.UseVisualStyleBackColor = True
        '
        'txtKey2
        '
        Me.txtKey2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKey2.Location = New System.Drawing.Point(125, 37)
        Me.txtKey2.Name = "txtKey2"
        Me.txtKey2.Size = New System.Drawing.Size(404, 20)
        Me.txtKey2.TabIndex = 8
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'NotifyIcon
        '
        Me.NotifyIcon.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Code Master 2 Developer Cheats"
        '
        'txtKey3
        '
        Me.txtKey3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKey3.Location = New System.Drawing.Point(125, 59)
        Me.txtKey3.Name = "txtKey3"
        Me.txtKey3.Size = New System.Drawing.Size(404, 20)
        Me.txtKey3.TabIndex = 13
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'cboAlgorithm
        '
        Me.cboAlgorithm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboAlgorithm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlgorithm.FormattingEnabled = True
        Me.cboAlgorithm.Items.AddRange(New Object() {"AES", "Blowfish", "DES", "Triple-DES", "Twofish", "Rijndael", "RijndaelManaged", "RC2", "ADFGVX Cipher", "Ceasar Shift", "Columnar Transposition", "Dictionary Encryption", "Double Columnar Transposition", "Monoalphabetic", "Playfair", "Railfence", "Straddling Checkerboard", "Straddling Checkerboard with Double Columnar", "Transposition", "Vigenére"})
        Me.cboAlgorithm.Location = New System.Drawing.Point(535, 16)
        Me.cboAlgorithm.Name = "cboAlgorithm"
        Me.cboAlgorithm.Size = New System.Drawing.Size(252, 22)
        Me.cboAlgorithm.TabIndex = 14
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblInformationStrip})
        Me.StatusBar.Location = New System.Drawing.Point(0, 686)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(819, 22)
        Me.StatusBar.TabIndex = 15
        Me.StatusBar.Text = "StatusStrip1"
        '
        'lblInformationStrip
        '
        Me.lblInformationStrip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInformationStrip.Name = "lblInformationStrip"
        Me.lblInformationStrip.Size = New System.Drawing.Size(804, 17)
        Me.lblInformationStrip.Spring = True
        Me.lblInformationStrip.Text = "Welcome To Code Master 2"
        Me.lblInformationStrip.ToolTipText = "Displays Information about what is happening"
        '
        'Frame1
        '
        Me.Frame1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cboDictionary)
        Me.Frame1.Controls.Add(Me.btnDecipher)
        Me.Frame1.Controls.Add(Me.btnEncipher)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.txtKey1)
        Me.Frame1.Controls.Add(Me.txtKey3)
        Me.Frame1.Controls.Add(Me.cboAlgorithm)
        Me.Frame1.Controls.Add(Me.txtKey2)
        Me.Frame1.Controls.Add(Me.lbl1)
        Me.Frame1.Controls.Add(Me.lbl2)
        Me.Frame1.Controls.Add(Me.lbl3)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(14, 578)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(796, 85)
        Me.Frame1.TabIndex = 11
        Me.Frame1.TabStop = False
        '
        'btnEncipher
        '
        Me.btnEncipher.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEncipher.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEncipher.Location = New System.Drawing.Point(535, 42)
        Me.btnEncipher.Name = "btnEncipher"
        Me.btnEncipher.Size = New System.Drawing.Size(123, 39)
        Me.btnEncipher.TabIndex = 9
        Me.btnEncipher.Text = "&Encrypt"
        Me.btnEncipher.UseVisualStyleBackColor = True
        '
        'lbl1
        '
        Me.lbl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1.Location = New System.Drawing.Point(7, 19)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1.Size = New System.Drawing.Size(112, 17)
        Me.lbl1.TabIndex = 10
        Me.lbl1.Text = "Key1"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl2
        '
        Me.lbl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2.Location = New System.Drawing.Point(7, 40)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2.Size = New System.Drawing.Size(112, 17)
        Me.lbl2.TabIndex = 8
        Me.lbl2.Text = "Key2"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl3
        '
        Me.lbl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl3.BackColor = System.Drawing.SystemColors.Control
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl3.Location = New System.Drawing.Point(7, 61)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl3.Size = New System.Drawing.Size(112, 17)
        Me.lbl3.TabIndex = 7
        Me.lbl3.Text = "Key3"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HelpProvider
        '
        Me.HelpProvider.HelpNamespace = "C:\Documents and Settings\User1\My Documents\gallery_weapons.aspx.htm"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 663)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(819, 20)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 16
        '
        'frmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 708)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmMain"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Code Master 2"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
