<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClients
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tlpClient = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.lblContactFirstName = New System.Windows.Forms.Label()
        Me.txtContactFirstName = New System.Windows.Forms.TextBox()
        Me.lblContactLastName = New System.Windows.Forms.Label()
        Me.txtContactLastName = New System.Windows.Forms.TextBox()
        Me.lblContactTitle = New System.Windows.Forms.Label()
        Me.txtContactTitle = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblStateProvince = New System.Windows.Forms.Label()
        Me.txtStateProvince = New System.Windows.Forms.TextBox()
        Me.lblPostalCode = New System.Windows.Forms.Label()
        Me.txtPostalCode = New System.Windows.Forms.TextBox()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.lblPhoneNumber = New System.Windows.Forms.Label()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.lblFaxNumber = New System.Windows.Forms.Label()
        Me.txtFaxNumber = New System.Windows.Forms.TextBox()
        Me.lblEmailAddress = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.lblWebSite = New System.Windows.Forms.Label()
        Me.txtWebSite = New System.Windows.Forms.TextBox()
        Me.lblReferredBy = New System.Windows.Forms.Label()
        Me.txtReferredBy = New System.Windows.Forms.TextBox()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.cmdApplyChanges = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tlpClient.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpClient
        '
        Me.tlpClient.ColumnCount = 2
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpClient.Controls.Add(Me.lblCompanyName, 0, 0)
        Me.tlpClient.Controls.Add(Me.txtCompanyName, 1, 0)
        Me.tlpClient.Controls.Add(Me.lblContactFirstName, 0, 1)
        Me.tlpClient.Controls.Add(Me.txtContactFirstName, 1, 1)
        Me.tlpClient.Controls.Add(Me.lblContactLastName, 0, 2)
        Me.tlpClient.Controls.Add(Me.txtContactLastName, 1, 2)
        Me.tlpClient.Controls.Add(Me.lblContactTitle, 0, 3)
        Me.tlpClient.Controls.Add(Me.txtContactTitle, 1, 3)
        Me.tlpClient.Controls.Add(Me.lblAddress, 0, 4)
        Me.tlpClient.Controls.Add(Me.txtAddress, 1, 4)
        Me.tlpClient.Controls.Add(Me.lblCity, 0, 5)
        Me.tlpClient.Controls.Add(Me.txtCity, 1, 5)
        Me.tlpClient.Controls.Add(Me.lblStateProvince, 0, 6)
        Me.tlpClient.Controls.Add(Me.txtStateProvince, 1, 6)
        Me.tlpClient.Controls.Add(Me.lblPostalCode, 0, 7)
        Me.tlpClient.Controls.Add(Me.txtPostalCode, 1, 7)
        Me.tlpClient.Controls.Add(Me.lblCountry, 0, 8)
        Me.tlpClient.Controls.Add(Me.txtCountry, 1, 8)
        Me.tlpClient.Controls.Add(Me.lblPhoneNumber, 0, 9)
        Me.tlpClient.Controls.Add(Me.txtPhoneNumber, 1, 9)
        Me.tlpClient.Controls.Add(Me.lblFaxNumber, 0, 10)
        Me.tlpClient.Controls.Add(Me.txtFaxNumber, 1, 10)
        Me.tlpClient.Controls.Add(Me.lblEmailAddress, 0, 11)
        Me.tlpClient.Controls.Add(Me.txtEmailAddress, 1, 11)
        Me.tlpClient.Controls.Add(Me.lblWebSite, 0, 12)
        Me.tlpClient.Controls.Add(Me.txtWebSite, 1, 12)
        Me.tlpClient.Controls.Add(Me.lblReferredBy, 0, 13)
        Me.tlpClient.Controls.Add(Me.txtReferredBy, 1, 13)
        Me.tlpClient.Controls.Add(Me.lblNotes, 0, 14)
        Me.tlpClient.Controls.Add(Me.txtNotes, 1, 14)
        Me.tlpClient.Controls.Add(Me.chkActive, 1, 15)
        Me.tlpClient.Location = New System.Drawing.Point(12, 12)
        Me.tlpClient.Name = "tlpClient"
        Me.tlpClient.RowCount = 16
        Me.tlpClient.Size = New System.Drawing.Size(420, 460)
        Me.tlpClient.TabIndex = 0
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Text = "Company Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.TabIndex = 1
        '
        'lblContactFirstName
        '
        Me.lblContactFirstName.AutoSize = True
        Me.lblContactFirstName.Name = "lblContactFirstName"
        Me.lblContactFirstName.Text = "Contact First Name"
        '
        'txtContactFirstName
        '
        Me.txtContactFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtContactFirstName.Name = "txtContactFirstName"
        Me.txtContactFirstName.TabIndex = 2
        '
        'lblContactLastName
        '
        Me.lblContactLastName.AutoSize = True
        Me.lblContactLastName.Name = "lblContactLastName"
        Me.lblContactLastName.Text = "Contact Last Name"
        '
        'txtContactLastName
        '
        Me.txtContactLastName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtContactLastName.Name = "txtContactLastName"
        Me.txtContactLastName.TabIndex = 3
        '
        'lblContactTitle
        '
        Me.lblContactTitle.AutoSize = True
        Me.lblContactTitle.Name = "lblContactTitle"
        Me.lblContactTitle.Text = "Contact Title"
        '
        'txtContactTitle
        '
        Me.txtContactTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtContactTitle.Name = "txtContactTitle"
        Me.txtContactTitle.TabIndex = 4
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Multiline = True
        Me.txtAddress.Size = New System.Drawing.Size(280, 50)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.TabIndex = 5
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCity.Name = "txtCity"
        Me.txtCity.TabIndex = 6
        '
        'lblStateProvince
        '
        Me.lblStateProvince.AutoSize = True
        Me.lblStateProvince.Name = "lblStateProvince"
        Me.lblStateProvince.Text = "State/Province"
        '
        'txtStateProvince
        '
        Me.txtStateProvince.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStateProvince.Name = "txtStateProvince"
        Me.txtStateProvince.TabIndex = 7
        '
        'lblPostalCode
        '
        Me.lblPostalCode.AutoSize = True
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Text = "Postal Code"
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.TabIndex = 8
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Text = "Country"
        '
        'txtCountry
        '
        Me.txtCountry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.TabIndex = 9
        '
        'lblPhoneNumber
        '
        Me.lblPhoneNumber.AutoSize = True
        Me.lblPhoneNumber.Name = "lblPhoneNumber"
        Me.lblPhoneNumber.Text = "Phone Number"
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.TabIndex = 10
        '
        'lblFaxNumber
        '
        Me.lblFaxNumber.AutoSize = True
        Me.lblFaxNumber.Name = "lblFaxNumber"
        Me.lblFaxNumber.Text = "Fax Number"
        '
        'txtFaxNumber
        '
        Me.txtFaxNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.TabIndex = 11
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.AutoSize = True
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Text = "Email Address"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.TabIndex = 12
        '
        'lblWebSite
        '
        Me.lblWebSite.AutoSize = True
        Me.lblWebSite.Name = "lblWebSite"
        Me.lblWebSite.Text = "Web Site"
        '
        'txtWebSite
        '
        Me.txtWebSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWebSite.Name = "txtWebSite"
        Me.txtWebSite.TabIndex = 13
        '
        'lblReferredBy
        '
        Me.lblReferredBy.AutoSize = True
        Me.lblReferredBy.Name = "lblReferredBy"
        Me.lblReferredBy.Text = "Referred By"
        '
        'txtReferredBy
        '
        Me.txtReferredBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReferredBy.Name = "txtReferredBy"
        Me.txtReferredBy.TabIndex = 14
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Multiline = True
        Me.txtNotes.Size = New System.Drawing.Size(280, 50)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.TabIndex = 15
        '
        'chkActive
        '
        Me.chkActive.AutoSize = True
        Me.chkActive.Checked = True
        Me.chkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActive.Name = "chkActive"
        Me.chkActive.TabIndex = 16
        Me.chkActive.Text = "Active"
        '
        'cmdApplyChanges
        '
        Me.cmdApplyChanges.Location = New System.Drawing.Point(276, 482)
        Me.cmdApplyChanges.Name = "cmdApplyChanges"
        Me.cmdApplyChanges.Size = New System.Drawing.Size(75, 25)
        Me.cmdApplyChanges.TabIndex = 17
        Me.cmdApplyChanges.Text = "Apply"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(357, 482)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.TabIndex = 18
        Me.cmdCancel.Text = "Cancel"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'frmClients
        '
        Me.AcceptButton = Me.cmdApplyChanges
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(450, 520)
        Me.Controls.Add(Me.tlpClient)
        Me.Controls.Add(Me.cmdApplyChanges)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmClients"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Client"
        Me.tlpClient.ResumeLayout(False)
        Me.tlpClient.PerformLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpClient As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lblContactFirstName As System.Windows.Forms.Label
    Friend WithEvents txtContactFirstName As System.Windows.Forms.TextBox
    Friend WithEvents lblContactLastName As System.Windows.Forms.Label
    Friend WithEvents txtContactLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblContactTitle As System.Windows.Forms.Label
    Friend WithEvents txtContactTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblStateProvince As System.Windows.Forms.Label
    Friend WithEvents txtStateProvince As System.Windows.Forms.TextBox
    Friend WithEvents lblPostalCode As System.Windows.Forms.Label
    Friend WithEvents txtPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents txtPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblFaxNumber As System.Windows.Forms.Label
    Friend WithEvents txtFaxNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblEmailAddress As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblWebSite As System.Windows.Forms.Label
    Friend WithEvents txtWebSite As System.Windows.Forms.TextBox
    Friend WithEvents lblReferredBy As System.Windows.Forms.Label
    Friend WithEvents txtReferredBy As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
    Friend WithEvents cmdApplyChanges As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
End Class
