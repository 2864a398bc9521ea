<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.tbWelcome = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.cmdBeginSetup = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPreWarning = New System.Windows.Forms.TextBox
        Me.tbLicenseAgreement = New System.Windows.Forms.TabPage
        Me.rtbLicense = New System.Windows.Forms.RichTextBox
        Me.cmdDeclineLicense = New System.Windows.Forms.Button
        Me.cmdAcceptLicense = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.tbDatabaseLocation = New System.Windows.Forms.TabPage
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdSaveDifferentLocation = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdFindAccessDb = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmdClientServerNext = New System.Windows.Forms.Button
        Me.cmdTestConnection = New System.Windows.Forms.Button
        Me.txtDatabasePath = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbActivation = New System.Windows.Forms.TabPage
        Me.cmdQuickPaste = New System.Windows.Forms.Button
        Me.pnlKey = New System.Windows.Forms.Panel
        Me.txtKey2 = New System.Windows.Forms.TextBox
        Me.txtKey1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtKey3 = New System.Windows.Forms.TextBox
        Me.txtKey4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmdActivate = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbCustomerinfo = New System.Windows.Forms.TabPage
        Me.lblFreeEdition = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.cmdCustomerInfoNext = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmbRegionalSettings = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmdCompanyLogo = New System.Windows.Forms.Button
        Me.txtAccountsEmail = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtFaxNumber = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtWebSite = New System.Windows.Forms.TextBox
        Me.txtContactEmail = New System.Windows.Forms.TextBox
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.tbFinished = New System.Windows.Forms.TabPage
        Me.Label37 = New System.Windows.Forms.Label
        Me.cmdCloseAndLaunch = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.lnk3Bit = New System.Windows.Forms.LinkLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.bkWorkerCheckActivation = New System.ComponentModel.BackgroundWorker
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlBanner = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label30 = New System.Windows.Forms.Label
        Me.tbMain.SuspendLayout()
        Me.tbWelcome.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbLicenseAgreement.SuspendLayout()
        Me.tbDatabaseLocation.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tbActivation.SuspendLayout()
        Me.pnlKey.SuspendLayout()
        Me.tbCustomerinfo.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tbFinished.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tbMain.Controls.Add(Me.tbWelcome)
        Me.tbMain.Controls.Add(Me.tbLicenseAgreement)
        Me.tbMain.Controls.Add(Me.tbDatabaseLocation)
        Me.tbMain.Controls.Add(Me.tbActivation)
        Me.tbMain.Controls.Add(Me.tbCustomerinfo)
        Me.tbMain.Controls.Add(Me.tbFinished)
        Me.tbMain.ItemSize = New System.Drawing.Size(55, 18)
        Me.tbMain.Location = New System.Drawing.Point(12, 81)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(584, 337)
        Me.tbMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbMain.TabIndex = 0
        '
        'tbWelcome
        '
        Me.tbWelcome.BackColor = System.Drawing.Color.White
        Me.tbWelcome.Controls.Add(Me.PictureBox2)
        Me.tbWelcome.Controls.Add(Me.cmdBeginSetup)
        Me.tbWelcome.Controls.Add(Me.Label1)
        Me.tbWelcome.Controls.Add(Me.Label14)
        Me.tbWelcome.Controls.Add(Me.txtPreWarning)
        Me.tbWelcome.Location = New System.Drawing.Point(4, 22)
        Me.tbWelcome.Name = "tbWelcome"
        Me.tbWelcome.Padding = New System.Windows.Forms.Padding(3)
        Me.tbWelcome.Size = New System.Drawing.Size(576, 311)
        Me.tbWelcome.TabIndex = 0
        Me.tbWelcome.Text = "Welcom"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(54, 169)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(220, 136)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        '
        'cmdBeginSetup
        '
        Me.cmdBeginSetup.BackColor = System.Drawing.Color.LightGray
        Me.cmdBeginSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBeginSetup.Location = New System.Drawing.Point(313, 218)
        Me.cmdBeginSetup.Name = "cmdBeginSetup"
        Me.cmdBeginSetup.Size = New System.Drawing.Size(136, 32)
        Me.cmdBeginSetup.TabIndex = 11
        Me.cmdBeginSetup.Text = "Begin Setup"
        Me.cmdBeginSetup.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(112, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 38)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Management Software"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(28, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(533, 53)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Welcome to Time Sheet Magic™ Setup."
        '
        'txtPreWarning
        '
        Me.txtPreWarning.BackColor = System.Drawing.Color.White
        Me.txtPreWarning.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPreWarning.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPreWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreWarning.Location = New System.Drawing.Point(51, 98)
        Me.txtPreWarning.Multiline = True
        Me.txtPreWarning.Name = "txtPreWarning"
        Me.txtPreWarning.ReadOnly = True
        Me.txtPreWarning.Size = New System.Drawing.Size(464, 85)
        Me.txtPreWarning.TabIndex = 3
        Me.txtPreWarning.Text = resources.GetString("txtPreWarning.Text")
        '
        'tbLicenseAgreement
        '
        Me.tbLicenseAgreement.BackColor = System.Drawing.Color.White
        Me.tbLicenseAgreement.Controls.Add(Me.rtbLicense)
        Me.tbLicenseAgreement.Controls.Add(Me.cmdDeclineLicense)
        Me.tbLicenseAgreement.Controls.Add(Me.cmdAcceptLicense)
        Me.tbLicenseAgreement.Controls.Add(Me.Label40)
        Me.tbLicenseAgreement.Controls.Add(Me.Label39)
        Me.tbLicenseAgreement.Controls.Add(Me.Label32)
        Me.tbLicenseAgreement.Location = New System.Drawing.Point(4, 22)
        Me.tbLicenseAgreement.Name = "tbLicenseAgreement"
        Me.tbLicenseAgreement.Size = New System.Drawing.Size(576, 311)
        Me.tbLicenseAgreement.TabIndex = 7
        Me.tbLicenseAgreement.Text = "License Agreement"
        '
        'rtbLicense
        '
        Me.rtbLicense.Location = New System.Drawing.Point(32, 78)
        Me.rtbLicense.Name = "rtbLicense"
        Me.rtbLicense.Size = New System.Drawing.Size(514, 146)
        Me.rtbLicense.TabIndex = 17
        Me.rtbLicense.Text = ""
        '
        'cmdDeclineLicense
        '
        Me.cmdDeclineLicense.BackColor = System.Drawing.Color.LightGray
        Me.cmdDeclineLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeclineLicense.Image = CType(resources.GetObject("cmdDeclineLicense.Image"), System.Drawing.Image)
        Me.cmdDeclineLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDeclineLicense.Location = New System.Drawing.Point(146, 257)
        Me.cmdDeclineLicense.Name = "cmdDeclineLicense"
        Me.cmdDeclineLicense.Size = New System.Drawing.Size(136, 32)
        Me.cmdDeclineLicense.TabIndex = 16
        Me.cmdDeclineLicense.Text = "Decline"
        Me.cmdDeclineLicense.UseVisualStyleBackColor = False
        '
        'cmdAcceptLicense
        '
        Me.cmdAcceptLicense.BackColor = System.Drawing.Color.LightGray
        Me.cmdAcceptLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAcceptLicense.Image = CType(resources.GetObject("cmdAcceptLicense.Image"), System.Drawing.Image)
        Me.cmdAcceptLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAcceptLicense.Location = New System.Drawing.Point(288, 257)
        Me.cmdAcceptLicense.Name = "cmdAcceptLicense"
        Me.cmdAcceptLicense.Size = New System.Drawing.Size(136, 32)
        Me.cmdAcceptLicense.TabIndex = 15
        Me.cmdAcceptLicense.Text = "Accept"
        Me.cmdAcceptLicense.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(66, 227)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(421, 18)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "Click 'Accept' to accept the terms and conditions of this license"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(29, 37)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(424, 38)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Please read the following agreement carefully "
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(13, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(533, 53)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "License Agreement"
        '
        'tbDatabaseLocation
        '
        Me.tbDatabaseLocation.BackColor = System.Drawing.Color.White
        Me.tbDatabaseLocation.Controls.Add(Me.Label29)
        Me.tbDatabaseLocation.Controls.Add(Me.Label28)
        Me.tbDatabaseLocation.Controls.Add(Me.Panel1)
        Me.tbDatabaseLocation.Controls.Add(Me.Label19)
        Me.tbDatabaseLocation.Controls.Add(Me.cmdClientServerNext)
        Me.tbDatabaseLocation.Controls.Add(Me.cmdTestConnection)
        Me.tbDatabaseLocation.Controls.Add(Me.txtDatabasePath)
        Me.tbDatabaseLocation.Controls.Add(Me.Label11)
        Me.tbDatabaseLocation.Controls.Add(Me.Label10)
        Me.tbDatabaseLocation.Location = New System.Drawing.Point(4, 22)
        Me.tbDatabaseLocation.Name = "tbDatabaseLocation"
        Me.tbDatabaseLocation.Size = New System.Drawing.Size(576, 311)
        Me.tbDatabaseLocation.TabIndex = 8
        Me.tbDatabaseLocation.Text = "Database location"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(176, 231)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(229, 16)
        Me.Label29.TabIndex = 49
        Me.Label29.Text = "If you are unsure just click 'Next'"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(203, 268)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(0, 13)
        Me.Label28.TabIndex = 48
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.cmdSaveDifferentLocation)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.cmdFindAccessDb)
        Me.Panel1.Location = New System.Drawing.Point(11, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(559, 125)
        Me.Panel1.TabIndex = 47
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(14, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 13)
        Me.Label18.TabIndex = 47
        Me.Label18.Text = "or"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(163, 16)
        Me.Label26.TabIndex = 46
        Me.Label26.Text = "(Advanced users only)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(277, 13)
        Me.Label16.TabIndex = 44
        Me.Label16.Text = "Select the database from a different location than default."
        '
        'cmdSaveDifferentLocation
        '
        Me.cmdSaveDifferentLocation.BackColor = System.Drawing.Color.Silver
        Me.cmdSaveDifferentLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveDifferentLocation.Image = CType(resources.GetObject("cmdSaveDifferentLocation.Image"), System.Drawing.Image)
        Me.cmdSaveDifferentLocation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSaveDifferentLocation.Location = New System.Drawing.Point(290, 12)
        Me.cmdSaveDifferentLocation.Name = "cmdSaveDifferentLocation"
        Me.cmdSaveDifferentLocation.Size = New System.Drawing.Size(253, 44)
        Me.cmdSaveDifferentLocation.TabIndex = 42
        Me.cmdSaveDifferentLocation.Text = "Save database in a different location"
        Me.ToolTip1.SetToolTip(Me.cmdSaveDifferentLocation, "You can save the database on a server if you would like more than one computer to" & _
                " access the database.")
        Me.cmdSaveDifferentLocation.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(204, 13)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Save the database in a different location. "
        '
        'cmdFindAccessDb
        '
        Me.cmdFindAccessDb.BackColor = System.Drawing.Color.Silver
        Me.cmdFindAccessDb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindAccessDb.Image = CType(resources.GetObject("cmdFindAccessDb.Image"), System.Drawing.Image)
        Me.cmdFindAccessDb.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFindAccessDb.Location = New System.Drawing.Point(290, 69)
        Me.cmdFindAccessDb.Name = "cmdFindAccessDb"
        Me.cmdFindAccessDb.Size = New System.Drawing.Size(253, 40)
        Me.cmdFindAccessDb.TabIndex = 15
        Me.cmdFindAccessDb.Text = "Enter database path"
        Me.ToolTip1.SetToolTip(Me.cmdFindAccessDb, "If you have set the database in a different location than default then click to se" & _
                "lect that location")
        Me.cmdFindAccessDb.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Lucida Console", 12.0!)
        Me.Label19.Location = New System.Drawing.Point(23, 109)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 16)
        Me.Label19.TabIndex = 46
        '
        'cmdClientServerNext
        '
        Me.cmdClientServerNext.BackColor = System.Drawing.Color.LightGray
        Me.cmdClientServerNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClientServerNext.Location = New System.Drawing.Point(424, 260)
        Me.cmdClientServerNext.Name = "cmdClientServerNext"
        Me.cmdClientServerNext.Size = New System.Drawing.Size(136, 32)
        Me.cmdClientServerNext.TabIndex = 41
        Me.cmdClientServerNext.Text = "Next >"
        Me.cmdClientServerNext.UseVisualStyleBackColor = False
        '
        'cmdTestConnection
        '
        Me.cmdTestConnection.BackColor = System.Drawing.Color.Silver
        Me.cmdTestConnection.Image = CType(resources.GetObject("cmdTestConnection.Image"), System.Drawing.Image)
        Me.cmdTestConnection.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTestConnection.Location = New System.Drawing.Point(26, 260)
        Me.cmdTestConnection.Name = "cmdTestConnection"
        Me.cmdTestConnection.Size = New System.Drawing.Size(133, 32)
        Me.cmdTestConnection.TabIndex = 35
        Me.cmdTestConnection.Text = "Test Connection"
        Me.ToolTip1.SetToolTip(Me.cmdTestConnection, "Test connection to the database")
        Me.cmdTestConnection.UseVisualStyleBackColor = False
        '
        'txtDatabasePath
        '
        Me.txtDatabasePath.BackColor = System.Drawing.Color.White
        Me.txtDatabasePath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDatabasePath.Location = New System.Drawing.Point(21, 92)
        Me.txtDatabasePath.Name = "txtDatabasePath"
        Me.txtDatabasePath.ReadOnly = True
        Me.txtDatabasePath.Size = New System.Drawing.Size(450, 13)
        Me.txtDatabasePath.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(32, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(510, 72)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Time Sheet Magic will store your data at the location shown below. If you need to " & _
            "save it in a different location then click, ""Save in a different location"". Other" & _
            "wise, just click Next >"""
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(539, 32)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Database Path"
        '
        'tbActivation
        '
        Me.tbActivation.BackColor = System.Drawing.Color.White
        Me.tbActivation.Controls.Add(Me.Label30)
        Me.tbActivation.Controls.Add(Me.cmdQuickPaste)
        Me.tbActivation.Controls.Add(Me.pnlKey)
        Me.tbActivation.Controls.Add(Me.Label13)
        Me.tbActivation.Controls.Add(Me.Label15)
        Me.tbActivation.Controls.Add(Me.cmdActivate)
        Me.tbActivation.Controls.Add(Me.Label2)
        Me.tbActivation.Location = New System.Drawing.Point(4, 22)
        Me.tbActivation.Name = "tbActivation"
        Me.tbActivation.Padding = New System.Windows.Forms.Padding(3)
        Me.tbActivation.Size = New System.Drawing.Size(576, 311)
        Me.tbActivation.TabIndex = 1
        Me.tbActivation.Text = "Activation"
        '
        'cmdQuickPaste
        '
        Me.cmdQuickPaste.BackColor = System.Drawing.Color.DarkGray
        Me.cmdQuickPaste.Image = CType(resources.GetObject("cmdQuickPaste.Image"), System.Drawing.Image)
        Me.cmdQuickPaste.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQuickPaste.Location = New System.Drawing.Point(30, 181)
        Me.cmdQuickPaste.Name = "cmdQuickPaste"
        Me.cmdQuickPaste.Size = New System.Drawing.Size(118, 28)
        Me.cmdQuickPaste.TabIndex = 49
        Me.cmdQuickPaste.Text = "Quick Paste"
        Me.cmdQuickPaste.UseVisualStyleBackColor = False
        '
        'pnlKey
        '
        Me.pnlKey.BackColor = System.Drawing.Color.Transparent
        Me.pnlKey.Controls.Add(Me.txtKey2)
        Me.pnlKey.Controls.Add(Me.txtKey1)
        Me.pnlKey.Controls.Add(Me.Label5)
        Me.pnlKey.Controls.Add(Me.txtKey3)
        Me.pnlKey.Controls.Add(Me.txtKey4)
        Me.pnlKey.Controls.Add(Me.Label4)
        Me.pnlKey.Controls.Add(Me.Label3)
        Me.pnlKey.Location = New System.Drawing.Point(164, 168)
        Me.pnlKey.Name = "pnlKey"
        Me.pnlKey.Size = New System.Drawing.Size(264, 48)
        Me.pnlKey.TabIndex = 46
        '
        'txtKey2
        '
        Me.txtKey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKey2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKey2.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey2.Location = New System.Drawing.Point(72, 16)
        Me.txtKey2.MaxLength = 4
        Me.txtKey2.Name = "txtKey2"
        Me.txtKey2.Size = New System.Drawing.Size(48, 26)
        Me.txtKey2.TabIndex = 4
        Me.txtKey2.Tag = "2"
        '
        'txtKey1
        '
        Me.txtKey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKey1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKey1.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey1.Location = New System.Drawing.Point(8, 16)
        Me.txtKey1.MaxLength = 4
        Me.txtKey1.Name = "txtKey1"
        Me.txtKey1.Size = New System.Drawing.Size(48, 26)
        Me.txtKey1.TabIndex = 2
        Me.txtKey1.Tag = "1"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(120, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "-"
        '
        'txtKey3
        '
        Me.txtKey3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKey3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKey3.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey3.Location = New System.Drawing.Point(136, 16)
        Me.txtKey3.MaxLength = 4
        Me.txtKey3.Name = "txtKey3"
        Me.txtKey3.Size = New System.Drawing.Size(48, 26)
        Me.txtKey3.TabIndex = 6
        Me.txtKey3.Tag = "3"
        '
        'txtKey4
        '
        Me.txtKey4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKey4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKey4.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey4.Location = New System.Drawing.Point(200, 16)
        Me.txtKey4.MaxLength = 4
        Me.txtKey4.Name = "txtKey4"
        Me.txtKey4.Size = New System.Drawing.Size(48, 26)
        Me.txtKey4.TabIndex = 9
        Me.txtKey4.Tag = "4"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "-"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(184, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "-"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.DarkOrange
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(84, 94)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(399, 24)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "        Please enter your License Activation Number"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(92, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(256, 32)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Product Key code"
        '
        'cmdActivate
        '
        Me.cmdActivate.BackColor = System.Drawing.Color.Silver
        Me.cmdActivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActivate.Image = CType(resources.GetObject("cmdActivate.Image"), System.Drawing.Image)
        Me.cmdActivate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdActivate.Location = New System.Drawing.Point(408, 263)
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.Size = New System.Drawing.Size(138, 32)
        Me.cmdActivate.TabIndex = 15
        Me.cmdActivate.Text = "Activate"
        Me.cmdActivate.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(552, 53)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Please enter you CD-Key for this product"
        '
        'tbCustomerinfo
        '
        Me.tbCustomerinfo.BackColor = System.Drawing.Color.White
        Me.tbCustomerinfo.Controls.Add(Me.lblFreeEdition)
        Me.tbCustomerinfo.Controls.Add(Me.Button3)
        Me.tbCustomerinfo.Controls.Add(Me.cmdCustomerInfoNext)
        Me.tbCustomerinfo.Controls.Add(Me.Panel3)
        Me.tbCustomerinfo.Controls.Add(Me.Label17)
        Me.tbCustomerinfo.Location = New System.Drawing.Point(4, 22)
        Me.tbCustomerinfo.Name = "tbCustomerinfo"
        Me.tbCustomerinfo.Size = New System.Drawing.Size(576, 311)
        Me.tbCustomerinfo.TabIndex = 4
        Me.tbCustomerinfo.Text = "tbCustomerInfo"
        '
        'lblFreeEdition
        '
        Me.lblFreeEdition.AutoSize = True
        Me.lblFreeEdition.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreeEdition.Location = New System.Drawing.Point(24, 278)
        Me.lblFreeEdition.Name = "lblFreeEdition"
        Me.lblFreeEdition.Size = New System.Drawing.Size(103, 18)
        Me.lblFreeEdition.TabIndex = 43
        Me.lblFreeEdition.Text = "Trial Version"
        Me.lblFreeEdition.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.LightGray
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(338, 276)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 32)
        Me.Button3.TabIndex = 42
        Me.Button3.Text = "< Back"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmdCustomerInfoNext
        '
        Me.cmdCustomerInfoNext.BackColor = System.Drawing.Color.LightGray
        Me.cmdCustomerInfoNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomerInfoNext.Location = New System.Drawing.Point(451, 276)
        Me.cmdCustomerInfoNext.Name = "cmdCustomerInfoNext"
        Me.cmdCustomerInfoNext.Size = New System.Drawing.Size(108, 32)
        Me.cmdCustomerInfoNext.TabIndex = 41
        Me.cmdCustomerInfoNext.Text = "Next >"
        Me.cmdCustomerInfoNext.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSlateGray
        Me.Panel3.Controls.Add(Me.cmbRegionalSettings)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.cmdCompanyLogo)
        Me.Panel3.Controls.Add(Me.txtAccountsEmail)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.txtFaxNumber)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtCompanyName)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.txtWebSite)
        Me.Panel3.Controls.Add(Me.txtContactEmail)
        Me.Panel3.Controls.Add(Me.txtPhoneNumber)
        Me.Panel3.Controls.Add(Me.txtCountry)
        Me.Panel3.Controls.Add(Me.txtCity)
        Me.Panel3.Controls.Add(Me.txtAddress)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Location = New System.Drawing.Point(13, 52)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(546, 218)
        Me.Panel3.TabIndex = 10
        '
        'cmbRegionalSettings
        '
        Me.cmbRegionalSettings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegionalSettings.FormattingEnabled = True
        Me.cmbRegionalSettings.Location = New System.Drawing.Point(374, 75)
        Me.cmbRegionalSettings.Name = "cmbRegionalSettings"
        Me.cmbRegionalSettings.Size = New System.Drawing.Size(159, 21)
        Me.cmbRegionalSettings.TabIndex = 30
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(285, 80)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 13)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "Regional Settings"
        '
        'cmdCompanyLogo
        '
        Me.cmdCompanyLogo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdCompanyLogo.Image = CType(resources.GetObject("cmdCompanyLogo.Image"), System.Drawing.Image)
        Me.cmdCompanyLogo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCompanyLogo.Location = New System.Drawing.Point(391, 155)
        Me.cmdCompanyLogo.Name = "cmdCompanyLogo"
        Me.cmdCompanyLogo.Size = New System.Drawing.Size(127, 34)
        Me.cmdCompanyLogo.TabIndex = 27
        Me.cmdCompanyLogo.Text = "Upload your logo"
        Me.cmdCompanyLogo.UseVisualStyleBackColor = False
        '
        'txtAccountsEmail
        '
        Me.txtAccountsEmail.Location = New System.Drawing.Point(120, 188)
        Me.txtAccountsEmail.Name = "txtAccountsEmail"
        Me.txtAccountsEmail.Size = New System.Drawing.Size(159, 20)
        Me.txtAccountsEmail.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Accounts Email"
        '
        'txtFaxNumber
        '
        Me.txtFaxNumber.Location = New System.Drawing.Point(120, 159)
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.Size = New System.Drawing.Size(159, 20)
        Me.txtFaxNumber.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Fax Number"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(120, 13)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(159, 20)
        Me.txtCompanyName.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Company Name*"
        '
        'txtWebSite
        '
        Me.txtWebSite.Location = New System.Drawing.Point(374, 49)
        Me.txtWebSite.Name = "txtWebSite"
        Me.txtWebSite.Size = New System.Drawing.Size(159, 20)
        Me.txtWebSite.TabIndex = 8
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(374, 13)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(159, 20)
        Me.txtContactEmail.TabIndex = 7
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Location = New System.Drawing.Point(120, 133)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(159, 20)
        Me.txtPhoneNumber.TabIndex = 4
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(120, 107)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(159, 20)
        Me.txtCountry.TabIndex = 3
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(120, 80)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(159, 20)
        Me.txtCity.TabIndex = 2
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(120, 39)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(159, 35)
        Me.txtAddress.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(306, 52)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Website"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(296, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 13)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Contact Email"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 13)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "Telephone Number"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 114)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 13)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "Country"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 87)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "City"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Address"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(539, 43)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Please fill in the following information about your company"
        '
        'tbFinished
        '
        Me.tbFinished.BackColor = System.Drawing.Color.White
        Me.tbFinished.Controls.Add(Me.Label37)
        Me.tbFinished.Controls.Add(Me.cmdCloseAndLaunch)
        Me.tbFinished.Controls.Add(Me.Label36)
        Me.tbFinished.Location = New System.Drawing.Point(4, 22)
        Me.tbFinished.Name = "tbFinished"
        Me.tbFinished.Size = New System.Drawing.Size(576, 311)
        Me.tbFinished.TabIndex = 6
        Me.tbFinished.Text = "Finished"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(150, 138)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(260, 13)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "Please click finished to finish the installation"
        '
        'cmdCloseAndLaunch
        '
        Me.cmdCloseAndLaunch.BackColor = System.Drawing.Color.Silver
        Me.cmdCloseAndLaunch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCloseAndLaunch.Image = CType(resources.GetObject("cmdCloseAndLaunch.Image"), System.Drawing.Image)
        Me.cmdCloseAndLaunch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCloseAndLaunch.Location = New System.Drawing.Point(197, 166)
        Me.cmdCloseAndLaunch.Name = "cmdCloseAndLaunch"
        Me.cmdCloseAndLaunch.Size = New System.Drawing.Size(168, 41)
        Me.cmdCloseAndLaunch.TabIndex = 11
        Me.cmdCloseAndLaunch.Text = "Finished"
        Me.cmdCloseAndLaunch.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(19, 32)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(539, 32)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Time Sheet Magic™ setup is complete!"
        '
        'lnk3Bit
        '
        Me.lnk3Bit.AutoSize = True
        Me.lnk3Bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk3Bit.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lnk3Bit.Location = New System.Drawing.Point(178, 14)
        Me.lnk3Bit.Name = "lnk3Bit"
        Me.lnk3Bit.Size = New System.Drawing.Size(214, 20)
        Me.lnk3Bit.TabIndex = 7
        Me.lnk3Bit.TabStop = True
        Me.lnk3Bit.Text = "www.product.example"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblCopyright)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.cmdExit)
        Me.Panel2.Controls.Add(Me.lnk3Bit)
        Me.Panel2.Location = New System.Drawing.Point(12, 424)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 68)
        Me.Panel2.TabIndex = 18
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Location = New System.Drawing.Point(214, 49)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(63, 13)
        Me.lblCopyright.TabIndex = 16
        Me.lblCopyright.Text = "© Copyright"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(437, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(108, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Red
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExit.Location = New System.Drawing.Point(16, 15)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(112, 32)
        Me.cmdExit.TabIndex = 15
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'ErrorProvider
        '
        Me.ErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider.ContainerControl = Me
        '
        'pnlBanner
        '
        Me.pnlBanner.Image = CType(resources.GetObject("pnlBanner.Image"), System.Drawing.Image)
        Me.pnlBanner.Location = New System.Drawing.Point(12, 10)
        Me.pnlBanner.Name = "pnlBanner"
        Me.pnlBanner.Size = New System.Drawing.Size(584, 73)
        Me.pnlBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pnlBanner.TabIndex = 20
        Me.pnlBanner.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(191, 138)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(221, 13)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "A free product key has been provided"
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(608, 496)
        Me.Controls.Add(Me.pnlBanner)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetup"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time Sheet Magic"
        Me.tbMain.ResumeLayout(False)
        Me.tbWelcome.ResumeLayout(False)
        Me.tbWelcome.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbLicenseAgreement.ResumeLayout(False)
        Me.tbLicenseAgreement.PerformLayout()
        Me.tbDatabaseLocation.ResumeLayout(False)
        Me.tbDatabaseLocation.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tbActivation.ResumeLayout(False)
        Me.tbActivation.PerformLayout()
        Me.pnlKey.ResumeLayout(False)
        Me.pnlKey.PerformLayout()
        Me.tbCustomerinfo.ResumeLayout(False)
        Me.tbCustomerinfo.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tbFinished.ResumeLayout(False)
        Me.tbFinished.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents tbWelcome As System.Windows.Forms.TabPage
    Friend WithEvents tbActivation As System.Windows.Forms.TabPage
    Friend WithEvents txtPreWarning As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmdBeginSetup As System.Windows.Forms.Button
    Friend WithEvents lnk3Bit As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdActivate As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents bkWorkerCheckActivation As System.ComponentModel.BackgroundWorker
    Friend WithEvents tbCustomerinfo As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmdCustomerInfoNext As System.Windows.Forms.Button
    Friend WithEvents txtPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtWebSite As System.Windows.Forms.TextBox
    Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents tbFinished As System.Windows.Forms.TabPage
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmdCloseAndLaunch As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tbLicenseAgreement As System.Windows.Forms.TabPage
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents rtbLicense As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdDeclineLicense As System.Windows.Forms.Button
    Friend WithEvents cmdAcceptLicense As System.Windows.Forms.Button
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbDatabaseLocation As System.Windows.Forms.TabPage
    Friend WithEvents txtAccountsEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtFaxNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlKey As System.Windows.Forms.Panel
    Friend WithEvents txtKey2 As System.Windows.Forms.TextBox
    Friend WithEvents txtKey1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtKey3 As System.Windows.Forms.TextBox
    Friend WithEvents txtKey4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmdTestConnection As System.Windows.Forms.Button
    Friend WithEvents cmdFindAccessDb As System.Windows.Forms.Button
    Friend WithEvents txtDatabasePath As System.Windows.Forms.TextBox
    Friend WithEvents cmdClientServerNext As System.Windows.Forms.Button
    Friend WithEvents lblFreeEdition As System.Windows.Forms.Label
    Friend WithEvents pnlBanner As System.Windows.Forms.PictureBox
    Friend WithEvents cmdCompanyLogo As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdQuickPaste As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdSaveDifferentLocation As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbRegionalSettings As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label

End Class
