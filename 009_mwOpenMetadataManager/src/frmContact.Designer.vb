<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContact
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
		Me.tbctrlContact = New System.Windows.Forms.TabControl
		Me.tbpgGeneral = New System.Windows.Forms.TabPage
		Me.grpbxTDDTYYNumbers = New System.Windows.Forms.GroupBox
		Me.itmslctrCurrTDDTYYNumber = New mwOpenMetadataManagerControls.ctrlItemSelector
		Me.txtbxCurrTDDTYYNumber = New System.Windows.Forms.TextBox
		Me.lblCurrTDDTYYNumber = New System.Windows.Forms.Label
		Me.grpbxEmailAddresses = New System.Windows.Forms.GroupBox
		Me.itmslctrCurrEmailAddress = New mwOpenMetadataManagerControls.ctrlItemSelector
		Me.txtbxCurrEmailAddress = New System.Windows.Forms.TextBox
		Me.lblCurrEmailAddress = New System.Windows.Forms.Label
		Me.grpbxFaxNumbers = New System.Windows.Forms.GroupBox
		Me.itmslctrCurrFaxNumber = New mwOpenMetadataManagerControls.ctrlItemSelector
		Me.txtbxCurrFaxNumber = New System.Windows.Forms.TextBox
		Me.lblCurrFaxNumber = New System.Windows.Forms.Label
		Me.grpbxInstructions = New System.Windows.Forms.GroupBox
		Me.txtbxInstructions = New System.Windows.Forms.TextBox
		Me.txtbxHoursOfService = New System.Windows.Forms.TextBox
		Me.lblHoursOfService = New System.Windows.Forms.Label
		Me.grpbxVoiceTelephones = New System.Windows.Forms.GroupBox
		Me.itmslctrCurrVoiceNumber = New mwOpenMetadataManagerControls.ctrlItemSelector
		Me.txtbxCurrVoiceNum = New System.Windows.Forms.TextBox
		Me.lblCurrVoiceNum = New System.Windows.Forms.Label
		Me.txtbxPosition = New System.Windows.Forms.TextBox
		Me.txtbxOrganization = New System.Windows.Forms.TextBox
		Me.txtbxPerson = New System.Windows.Forms.TextBox
		Me.lblPosition = New System.Windows.Forms.Label
		Me.lblOrganization = New System.Windows.Forms.Label
		Me.lblPerson = New System.Windows.Forms.Label
		Me.grpbxPrimaryContact = New System.Windows.Forms.GroupBox
		Me.rdobtnOrganization = New System.Windows.Forms.RadioButton
		Me.rdobtnPerson = New System.Windows.Forms.RadioButton
		Me.tbpgAddress = New System.Windows.Forms.TabPage
		Me.grpbxAddress = New System.Windows.Forms.GroupBox
		Me.itmslctrCurrAddress = New mwOpenMetadataManagerControls.ctrlItemSelector
		Me.txtbxCountry = New System.Windows.Forms.TextBox
		Me.lblCountry = New System.Windows.Forms.Label
		Me.txtbxPostalCode = New System.Windows.Forms.TextBox
		Me.txtbxStateProvince = New System.Windows.Forms.TextBox
		Me.txtbxCity = New System.Windows.Forms.TextBox
		Me.lblPostalCode = New System.Windows.Forms.Label
		Me.lblStateProvince = New System.Windows.Forms.Label
		Me.lblCity = New System.Windows.Forms.Label
		Me.grpbxAddressLines = New System.Windows.Forms.GroupBox
		Me.itmslctrCurrAddressLine = New mwOpenMetadataManagerControls.ctrlItemSelector
		Me.txtbxCurrAddressLine = New System.Windows.Forms.TextBox
		Me.lblCurrAddressLine = New System.Windows.Forms.Label
		Me.cmbxAddressType = New System.Windows.Forms.ComboBox
		Me.lblAddressType = New System.Windows.Forms.Label
		Me.lblCurrAddress = New System.Windows.Forms.Label
		Me.btnOK = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.tbctrlContact.SuspendLayout()
		Me.tbpgGeneral.SuspendLayout()
		Me.grpbxTDDTYYNumbers.SuspendLayout()
		Me.grpbxEmailAddresses.SuspendLayout()
		Me.grpbxFaxNumbers.SuspendLayout()
		Me.grpbxInstructions.SuspendLayout()
		Me.grpbxVoiceTelephones.SuspendLayout()
		Me.grpbxPrimaryContact.SuspendLayout()
		Me.tbpgAddress.SuspendLayout()
		Me.grpbxAddress.SuspendLayout()
		Me.grpbxAddressLines.SuspendLayout()
		Me.SuspendLayout()
		'
		'tbctrlContact
		'
		Me.tbctrlContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.tbctrlContact.Controls.Add(Me.tbpgGeneral)
		Me.tbctrlContact.Controls.Add(Me.tbpgAddress)
		Me.tbctrlContact.Location = New System.Drawing.Point(3, 2)
		Me.tbctrlContact.Name = "tbctrlContact"
		Me.tbctrlContact.SelectedIndex = 0
		Me.tbctrlContact.Size = New System.Drawing.Size(653, 409)
		Me.tbctrlContact.TabIndex = 7
		'
		'tbpgGeneral
		'
		Me.tbpgGeneral.BackColor = System.Drawing.SystemColors.Control
		Me.tbpgGeneral.Controls.Add(Me.grpbxTDDTYYNumbers)
		Me.tbpgGeneral.Controls.Add(Me.grpbxEmailAddresses)
		Me.tbpgGeneral.Controls.Add(Me.grpbxFaxNumbers)
		Me.tbpgGeneral.Controls.Add(Me.grpbxInstructions)
		Me.tbpgGeneral.Controls.Add(Me.txtbxHoursOfService)
		Me.tbpgGeneral.Controls.Add(Me.lblHoursOfService)
		Me.tbpgGeneral.Controls.Add(Me.grpbxVoiceTelephones)
		Me.tbpgGeneral.Controls.Add(Me.txtbxPosition)
		Me.tbpgGeneral.Controls.Add(Me.txtbxOrganization)
		Me.tbpgGeneral.Controls.Add(Me.txtbxPerson)
		Me.tbpgGeneral.Controls.Add(Me.lblPosition)
		Me.tbpgGeneral.Controls.Add(Me.lblOrganization)
		Me.tbpgGeneral.Controls.Add(Me.lblPerson)
		Me.tbpgGeneral.Controls.Add(Me.grpbxPrimaryContact)
		Me.tbpgGeneral.Location = New System.Drawing.Point(4, 22)
		Me.tbpgGeneral.Name = "tbpgGeneral"
		Me.tbpgGeneral.Padding = New System.Windows.Forms.Padding(3)
		Me.tbpgGeneral.Size = New System.Drawing.Size(645, 383)
		Me.tbpgGeneral.TabIndex = 0
		Me.tbpgGeneral.Text = "General"
		'
		'grpbxTDDTYYNumbers
		'
		Me.grpbxTDDTYYNumbers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.grpbxTDDTYYNumbers.Controls.Add(Me.itmslctrCurrTDDTYYNumber)
		Me.grpbxTDDTYYNumbers.Controls.Add(Me.txtbxCurrTDDTYYNumber)
		Me.grpbxTDDTYYNumbers.Controls.Add(Me.lblCurrTDDTYYNumber)
		Me.grpbxTDDTYYNumbers.Location = New System.Drawing.Point(327, 183)
		Me.grpbxTDDTYYNumbers.Name = "grpbxTDDTYYNumbers"
		Me.grpbxTDDTYYNumbers.Size = New System.Drawing.Size(312, 83)
		Me.grpbxTDDTYYNumbers.TabIndex = 29
		Me.grpbxTDDTYYNumbers.TabStop = False
		Me.grpbxTDDTYYNumbers.Text = "TDD/TYY Telephone Numbers"
		'
		'itmslctrCurrTDDTYYNumber
		'
		Me.itmslctrCurrTDDTYYNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.itmslctrCurrTDDTYYNumber.Location = New System.Drawing.Point(96, 14)
		Me.itmslctrCurrTDDTYYNumber.Maximum = 1
		Me.itmslctrCurrTDDTYYNumber.Name = "itmslctrCurrTDDTYYNumber"
		Me.itmslctrCurrTDDTYYNumber.Size = New System.Drawing.Size(210, 30)
		Me.itmslctrCurrTDDTYYNumber.TabIndex = 13
		Me.itmslctrCurrTDDTYYNumber.Value = 1
		'
		'txtbxCurrTDDTYYNumber
		'
		Me.txtbxCurrTDDTYYNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxCurrTDDTYYNumber.Location = New System.Drawing.Point(9, 52)
		Me.txtbxCurrTDDTYYNumber.Name = "txtbxCurrTDDTYYNumber"
		Me.txtbxCurrTDDTYYNumber.Size = New System.Drawing.Size(297, 20)
		Me.txtbxCurrTDDTYYNumber.TabIndex = 12
		'
		'lblCurrTDDTYYNumber
		'
		Me.lblCurrTDDTYYNumber.Location = New System.Drawing.Point(9, 23)
		Me.lblCurrTDDTYYNumber.Name = "lblCurrTDDTYYNumber"
		Me.lblCurrTDDTYYNumber.Size = New System.Drawing.Size(100, 19)
		Me.lblCurrTDDTYYNumber.TabIndex = 7
		Me.lblCurrTDDTYYNumber.Text = "Current Number:"
		'
		'grpbxEmailAddresses
		'
		Me.grpbxEmailAddresses.Controls.Add(Me.itmslctrCurrEmailAddress)
		Me.grpbxEmailAddresses.Controls.Add(Me.txtbxCurrEmailAddress)
		Me.grpbxEmailAddresses.Controls.Add(Me.lblCurrEmailAddress)
		Me.grpbxEmailAddresses.Location = New System.Drawing.Point(3, 183)
		Me.grpbxEmailAddresses.Name = "grpbxEmailAddresses"
		Me.grpbxEmailAddresses.Size = New System.Drawing.Size(312, 83)
		Me.grpbxEmailAddresses.TabIndex = 28
		Me.grpbxEmailAddresses.TabStop = False
		Me.grpbxEmailAddresses.Text = "Email Addresses"
		'
		'itmslctrCurrEmailAddress
		'
		Me.itmslctrCurrEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.itmslctrCurrEmailAddress.Location = New System.Drawing.Point(96, 14)
		Me.itmslctrCurrEmailAddress.Maximum = 1
		Me.itmslctrCurrEmailAddress.Name = "itmslctrCurrEmailAddress"
		Me.itmslctrCurrEmailAddress.Size = New System.Drawing.Size(210, 30)
		Me.itmslctrCurrEmailAddress.TabIndex = 13
		Me.itmslctrCurrEmailAddress.Value = 1
		'
		'txtbxCurrEmailAddress
		'
		Me.txtbxCurrEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxCurrEmailAddress.Location = New System.Drawing.Point(9, 52)
		Me.txtbxCurrEmailAddress.Name = "txtbxCurrEmailAddress"
		Me.txtbxCurrEmailAddress.Size = New System.Drawing.Size(297, 20)
		Me.txtbxCurrEmailAddress.TabIndex = 12
		'
		'lblCurrEmailAddress
		'
		Me.lblCurrEmailAddress.Location = New System.Drawing.Point(9, 23)
		Me.lblCurrEmailAddress.Name = "lblCurrEmailAddress"
		Me.lblCurrEmailAddress.Size = New System.Drawing.Size(100, 19)
		Me.lblCurrEmailAddress.TabIndex = 7
		Me.lblCurrEmailAddress.Text = "Current Address:"
		'
		'grpbxFaxNumbers
		'
		Me.grpbxFaxNumbers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.grpbxFaxNumbers.Controls.Add(Me.itmslctrCurrFaxNumber)
		Me.grpbxFaxNumbers.Controls.Add(Me.txtbxCurrFaxNumber)
		Me.grpbxFaxNumbers.Controls.Add(Me.lblCurrFaxNumber)
		Me.grpbxFaxNumbers.Location = New System.Drawing.Point(326, 94)
		Me.grpbxFaxNumbers.Name = "grpbxFaxNumbers"
		Me.grpbxFaxNumbers.Size = New System.Drawing.Size(312, 83)
		Me.grpbxFaxNumbers.TabIndex = 22
		Me.grpbxFaxNumbers.TabStop = False
		Me.grpbxFaxNumbers.Text = "Fax Numbers"
		'
		'itmslctrCurrFaxNumber
		'
		Me.itmslctrCurrFaxNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.itmslctrCurrFaxNumber.Location = New System.Drawing.Point(96, 14)
		Me.itmslctrCurrFaxNumber.Maximum = 1
		Me.itmslctrCurrFaxNumber.Name = "itmslctrCurrFaxNumber"
		Me.itmslctrCurrFaxNumber.Size = New System.Drawing.Size(210, 30)
		Me.itmslctrCurrFaxNumber.TabIndex = 13
		Me.itmslctrCurrFaxNumber.Value = 1
		'
		'txtbxCurrFaxNumber
		'
		Me.txtbxCurrFaxNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxCurrFaxNumber.Location = New System.Drawing.Point(9, 52)
		Me.txtbxCurrFaxNumber.Name = "txtbxCurrFaxNumber"
		Me.txtbxCurrFaxNumber.Size = New System.Drawing.Size(297, 20)
		Me.txtbxCurrFaxNumber.TabIndex = 12
		'
		'lblCurrFaxNumber
		'
		Me.lblCurrFaxNumber.Location = New System.Drawing.Point(9, 23)
		Me.lblCurrFaxNumber.Name = "lblCurrFaxNumber"
		Me.lblCurrFaxNumber.Size = New System.Drawing.Size(100, 19)
		Me.lblCurrFaxNumber.TabIndex = 7
		Me.lblCurrFaxNumber.Text = "Current Number:"
		'
		'grpbxInstructions
		'
		Me.grpbxInstructions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.grpbxInstructions.Controls.Add(Me.txtbxInstructions)
		Me.grpbxInstructions.Location = New System.Drawing.Point(3, 304)
		Me.grpbxInstructions.Name = "grpbxInstructions"
		Me.grpbxInstructions.Size = New System.Drawing.Size(633, 73)
		Me.grpbxInstructions.TabIndex = 27
		Me.grpbxInstructions.TabStop = False
		Me.grpbxInstructions.Text = "Contact Instructions"
		'
		'txtbxInstructions
		'
		Me.txtbxInstructions.AcceptsReturn = True
		Me.txtbxInstructions.AcceptsTab = True
		Me.txtbxInstructions.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtbxInstructions.Location = New System.Drawing.Point(3, 16)
		Me.txtbxInstructions.Multiline = True
		Me.txtbxInstructions.Name = "txtbxInstructions"
		Me.txtbxInstructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtbxInstructions.Size = New System.Drawing.Size(627, 54)
		Me.txtbxInstructions.TabIndex = 27
		'
		'txtbxHoursOfService
		'
		Me.txtbxHoursOfService.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxHoursOfService.Location = New System.Drawing.Point(107, 272)
		Me.txtbxHoursOfService.Name = "txtbxHoursOfService"
		Me.txtbxHoursOfService.Size = New System.Drawing.Size(527, 20)
		Me.txtbxHoursOfService.TabIndex = 26
		'
		'lblHoursOfService
		'
		Me.lblHoursOfService.Location = New System.Drawing.Point(7, 275)
		Me.lblHoursOfService.Name = "lblHoursOfService"
		Me.lblHoursOfService.Size = New System.Drawing.Size(103, 26)
		Me.lblHoursOfService.TabIndex = 25
		Me.lblHoursOfService.Text = "Hours of Service:"
		'
		'grpbxVoiceTelephones
		'
		Me.grpbxVoiceTelephones.Controls.Add(Me.itmslctrCurrVoiceNumber)
		Me.grpbxVoiceTelephones.Controls.Add(Me.txtbxCurrVoiceNum)
		Me.grpbxVoiceTelephones.Controls.Add(Me.lblCurrVoiceNum)
		Me.grpbxVoiceTelephones.Location = New System.Drawing.Point(3, 94)
		Me.grpbxVoiceTelephones.Name = "grpbxVoiceTelephones"
		Me.grpbxVoiceTelephones.Size = New System.Drawing.Size(312, 83)
		Me.grpbxVoiceTelephones.TabIndex = 21
		Me.grpbxVoiceTelephones.TabStop = False
		Me.grpbxVoiceTelephones.Text = "Voice Telephone Numbers"
		'
		'itmslctrCurrVoiceNumber
		'
		Me.itmslctrCurrVoiceNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.itmslctrCurrVoiceNumber.Location = New System.Drawing.Point(96, 14)
		Me.itmslctrCurrVoiceNumber.Maximum = 1
		Me.itmslctrCurrVoiceNumber.Name = "itmslctrCurrVoiceNumber"
		Me.itmslctrCurrVoiceNumber.Size = New System.Drawing.Size(210, 30)
		Me.itmslctrCurrVoiceNumber.TabIndex = 13
		Me.itmslctrCurrVoiceNumber.Value = 1
		'
		'txtbxCurrVoiceNum
		'
		Me.txtbxCurrVoiceNum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxCurrVoiceNum.Location = New System.Drawing.Point(9, 52)
		Me.txtbxCurrVoiceNum.Name = "txtbxCurrVoiceNum"
		Me.txtbxCurrVoiceNum.Size = New System.Drawing.Size(297, 20)
		Me.txtbxCurrVoiceNum.TabIndex = 12
		'
		'lblCurrVoiceNum
		'
		Me.lblCurrVoiceNum.Location = New System.Drawing.Point(9, 23)
		Me.lblCurrVoiceNum.Name = "lblCurrVoiceNum"
		Me.lblCurrVoiceNum.Size = New System.Drawing.Size(100, 19)
		Me.lblCurrVoiceNum.TabIndex = 7
		Me.lblCurrVoiceNum.Text = "Current Number:"
		'
		'txtbxPosition
		'
		Me.txtbxPosition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxPosition.Location = New System.Drawing.Point(182, 65)
		Me.txtbxPosition.Name = "txtbxPosition"
		Me.txtbxPosition.Size = New System.Drawing.Size(454, 20)
		Me.txtbxPosition.TabIndex = 13
		'
		'txtbxOrganization
		'
		Me.txtbxOrganization.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxOrganization.Location = New System.Drawing.Point(182, 39)
		Me.txtbxOrganization.Name = "txtbxOrganization"
		Me.txtbxOrganization.Size = New System.Drawing.Size(454, 20)
		Me.txtbxOrganization.TabIndex = 12
		'
		'txtbxPerson
		'
		Me.txtbxPerson.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxPerson.Location = New System.Drawing.Point(182, 13)
		Me.txtbxPerson.Name = "txtbxPerson"
		Me.txtbxPerson.Size = New System.Drawing.Size(454, 20)
		Me.txtbxPerson.TabIndex = 11
		'
		'lblPosition
		'
		Me.lblPosition.Location = New System.Drawing.Point(104, 68)
		Me.lblPosition.Name = "lblPosition"
		Me.lblPosition.Size = New System.Drawing.Size(58, 23)
		Me.lblPosition.TabIndex = 10
		Me.lblPosition.Text = "Position:"
		'
		'lblOrganization
		'
		Me.lblOrganization.Location = New System.Drawing.Point(104, 42)
		Me.lblOrganization.Name = "lblOrganization"
		Me.lblOrganization.Size = New System.Drawing.Size(83, 23)
		Me.lblOrganization.TabIndex = 9
		Me.lblOrganization.Text = "Organization:"
		'
		'lblPerson
		'
		Me.lblPerson.Location = New System.Drawing.Point(104, 16)
		Me.lblPerson.Name = "lblPerson"
		Me.lblPerson.Size = New System.Drawing.Size(58, 26)
		Me.lblPerson.TabIndex = 8
		Me.lblPerson.Text = "Person: "
		'
		'grpbxPrimaryContact
		'
		Me.grpbxPrimaryContact.Controls.Add(Me.rdobtnOrganization)
		Me.grpbxPrimaryContact.Controls.Add(Me.rdobtnPerson)
		Me.grpbxPrimaryContact.Location = New System.Drawing.Point(3, 6)
		Me.grpbxPrimaryContact.Name = "grpbxPrimaryContact"
		Me.grpbxPrimaryContact.Size = New System.Drawing.Size(100, 79)
		Me.grpbxPrimaryContact.TabIndex = 7
		Me.grpbxPrimaryContact.TabStop = False
		Me.grpbxPrimaryContact.Text = "Primary Contact"
		'
		'rdobtnOrganization
		'
		Me.rdobtnOrganization.AutoSize = True
		Me.rdobtnOrganization.Location = New System.Drawing.Point(6, 51)
		Me.rdobtnOrganization.Name = "rdobtnOrganization"
		Me.rdobtnOrganization.Size = New System.Drawing.Size(84, 17)
		Me.rdobtnOrganization.TabIndex = 1
		Me.rdobtnOrganization.Text = "Organization"
		Me.rdobtnOrganization.UseVisualStyleBackColor = True
		'
		'rdobtnPerson
		'
		Me.rdobtnPerson.AutoSize = True
		Me.rdobtnPerson.Checked = True
		Me.rdobtnPerson.Location = New System.Drawing.Point(7, 24)
		Me.rdobtnPerson.Name = "rdobtnPerson"
		Me.rdobtnPerson.Size = New System.Drawing.Size(58, 17)
		Me.rdobtnPerson.TabIndex = 0
		Me.rdobtnPerson.TabStop = True
		Me.rdobtnPerson.Text = "Person"
		Me.rdobtnPerson.UseVisualStyleBackColor = True
		'
		'tbpgAddress
		'
		Me.tbpgAddress.BackColor = System.Drawing.SystemColors.Control
		Me.tbpgAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbpgAddress.Controls.Add(Me.grpbxAddress)
		Me.tbpgAddress.Location = New System.Drawing.Point(4, 22)
		Me.tbpgAddress.Name = "tbpgAddress"
		Me.tbpgAddress.Padding = New System.Windows.Forms.Padding(3)
		Me.tbpgAddress.Size = New System.Drawing.Size(645, 383)
		Me.tbpgAddress.TabIndex = 1
		Me.tbpgAddress.Text = "Address"
		'
		'grpbxAddress
		'
		Me.grpbxAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.grpbxAddress.Controls.Add(Me.itmslctrCurrAddress)
		Me.grpbxAddress.Controls.Add(Me.txtbxCountry)
		Me.grpbxAddress.Controls.Add(Me.lblCountry)
		Me.grpbxAddress.Controls.Add(Me.txtbxPostalCode)
		Me.grpbxAddress.Controls.Add(Me.txtbxStateProvince)
		Me.grpbxAddress.Controls.Add(Me.txtbxCity)
		Me.grpbxAddress.Controls.Add(Me.lblPostalCode)
		Me.grpbxAddress.Controls.Add(Me.lblStateProvince)
		Me.grpbxAddress.Controls.Add(Me.lblCity)
		Me.grpbxAddress.Controls.Add(Me.grpbxAddressLines)
		Me.grpbxAddress.Controls.Add(Me.cmbxAddressType)
		Me.grpbxAddress.Controls.Add(Me.lblAddressType)
		Me.grpbxAddress.Controls.Add(Me.lblCurrAddress)
		Me.grpbxAddress.Location = New System.Drawing.Point(6, 6)
		Me.grpbxAddress.Margin = New System.Windows.Forms.Padding(6)
		Me.grpbxAddress.Name = "grpbxAddress"
		Me.grpbxAddress.Size = New System.Drawing.Size(628, 282)
		Me.grpbxAddress.TabIndex = 22
		Me.grpbxAddress.TabStop = False
		Me.grpbxAddress.Text = "Contact Addresses"
		'
		'itmslctrCurrAddress
		'
		Me.itmslctrCurrAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.itmslctrCurrAddress.Location = New System.Drawing.Point(106, 15)
		Me.itmslctrCurrAddress.Maximum = 1
		Me.itmslctrCurrAddress.Name = "itmslctrCurrAddress"
		Me.itmslctrCurrAddress.Size = New System.Drawing.Size(510, 30)
		Me.itmslctrCurrAddress.TabIndex = 31
		Me.itmslctrCurrAddress.Value = 1
		'
		'txtbxCountry
		'
		Me.txtbxCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxCountry.Location = New System.Drawing.Point(106, 247)
		Me.txtbxCountry.Name = "txtbxCountry"
		Me.txtbxCountry.Size = New System.Drawing.Size(510, 20)
		Me.txtbxCountry.TabIndex = 30
		'
		'lblCountry
		'
		Me.lblCountry.Location = New System.Drawing.Point(6, 250)
		Me.lblCountry.Name = "lblCountry"
		Me.lblCountry.Size = New System.Drawing.Size(58, 26)
		Me.lblCountry.TabIndex = 29
		Me.lblCountry.Text = "Country: "
		'
		'txtbxPostalCode
		'
		Me.txtbxPostalCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxPostalCode.Location = New System.Drawing.Point(106, 221)
		Me.txtbxPostalCode.Name = "txtbxPostalCode"
		Me.txtbxPostalCode.Size = New System.Drawing.Size(510, 20)
		Me.txtbxPostalCode.TabIndex = 28
		'
		'txtbxStateProvince
		'
		Me.txtbxStateProvince.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxStateProvince.Location = New System.Drawing.Point(106, 195)
		Me.txtbxStateProvince.Name = "txtbxStateProvince"
		Me.txtbxStateProvince.Size = New System.Drawing.Size(510, 20)
		Me.txtbxStateProvince.TabIndex = 27
		'
		'txtbxCity
		'
		Me.txtbxCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxCity.Location = New System.Drawing.Point(106, 169)
		Me.txtbxCity.Name = "txtbxCity"
		Me.txtbxCity.Size = New System.Drawing.Size(510, 20)
		Me.txtbxCity.TabIndex = 26
		'
		'lblPostalCode
		'
		Me.lblPostalCode.Location = New System.Drawing.Point(6, 224)
		Me.lblPostalCode.Name = "lblPostalCode"
		Me.lblPostalCode.Size = New System.Drawing.Size(94, 23)
		Me.lblPostalCode.TabIndex = 25
		Me.lblPostalCode.Text = "Postal Code:"
		'
		'lblStateProvince
		'
		Me.lblStateProvince.Location = New System.Drawing.Point(6, 198)
		Me.lblStateProvince.Name = "lblStateProvince"
		Me.lblStateProvince.Size = New System.Drawing.Size(111, 23)
		Me.lblStateProvince.TabIndex = 24
		Me.lblStateProvince.Text = "State or Province:"
		'
		'lblCity
		'
		Me.lblCity.Location = New System.Drawing.Point(6, 172)
		Me.lblCity.Name = "lblCity"
		Me.lblCity.Size = New System.Drawing.Size(58, 26)
		Me.lblCity.TabIndex = 23
		Me.lblCity.Text = "City: "
		'
		'grpbxAddressLines
		'
		Me.grpbxAddressLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.grpbxAddressLines.Controls.Add(Me.itmslctrCurrAddressLine)
		Me.grpbxAddressLines.Controls.Add(Me.txtbxCurrAddressLine)
		Me.grpbxAddressLines.Controls.Add(Me.lblCurrAddressLine)
		Me.grpbxAddressLines.Location = New System.Drawing.Point(6, 77)
		Me.grpbxAddressLines.Name = "grpbxAddressLines"
		Me.grpbxAddressLines.Size = New System.Drawing.Size(616, 81)
		Me.grpbxAddressLines.TabIndex = 22
		Me.grpbxAddressLines.TabStop = False
		Me.grpbxAddressLines.Text = "Address Lines"
		'
		'itmslctrCurrAddressLine
		'
		Me.itmslctrCurrAddressLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.itmslctrCurrAddressLine.Location = New System.Drawing.Point(132, 14)
		Me.itmslctrCurrAddressLine.Maximum = 1
		Me.itmslctrCurrAddressLine.Name = "itmslctrCurrAddressLine"
		Me.itmslctrCurrAddressLine.Size = New System.Drawing.Size(478, 30)
		Me.itmslctrCurrAddressLine.TabIndex = 13
		Me.itmslctrCurrAddressLine.Value = 1
		'
		'txtbxCurrAddressLine
		'
		Me.txtbxCurrAddressLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtbxCurrAddressLine.Location = New System.Drawing.Point(9, 49)
		Me.txtbxCurrAddressLine.Name = "txtbxCurrAddressLine"
		Me.txtbxCurrAddressLine.Size = New System.Drawing.Size(601, 20)
		Me.txtbxCurrAddressLine.TabIndex = 12
		'
		'lblCurrAddressLine
		'
		Me.lblCurrAddressLine.Location = New System.Drawing.Point(7, 24)
		Me.lblCurrAddressLine.Name = "lblCurrAddressLine"
		Me.lblCurrAddressLine.Size = New System.Drawing.Size(120, 19)
		Me.lblCurrAddressLine.TabIndex = 7
		Me.lblCurrAddressLine.Text = "Current Address Line:"
		'
		'cmbxAddressType
		'
		Me.cmbxAddressType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbxAddressType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbxAddressType.FormattingEnabled = True
		Me.cmbxAddressType.ItemHeight = 13
		Me.cmbxAddressType.Items.AddRange(New Object() {"mailing address", "mailing and physical address", "physical address"})
		Me.cmbxAddressType.Location = New System.Drawing.Point(88, 50)
		Me.cmbxAddressType.Name = "cmbxAddressType"
		Me.cmbxAddressType.Size = New System.Drawing.Size(528, 21)
		Me.cmbxAddressType.TabIndex = 12
		'
		'lblAddressType
		'
		Me.lblAddressType.Location = New System.Drawing.Point(6, 53)
		Me.lblAddressType.Name = "lblAddressType"
		Me.lblAddressType.Size = New System.Drawing.Size(94, 19)
		Me.lblAddressType.TabIndex = 11
		Me.lblAddressType.Text = "Address Type:"
		'
		'lblCurrAddress
		'
		Me.lblCurrAddress.Location = New System.Drawing.Point(6, 24)
		Me.lblCurrAddress.Name = "lblCurrAddress"
		Me.lblCurrAddress.Size = New System.Drawing.Size(100, 19)
		Me.lblCurrAddress.TabIndex = 7
		Me.lblCurrAddress.Text = "Current Address:"
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.btnOK.Location = New System.Drawing.Point(577, 413)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(75, 23)
		Me.btnOK.TabIndex = 9
		Me.btnOK.Text = "OK"
		Me.btnOK.UseVisualStyleBackColor = True
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(496, 413)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(75, 23)
		Me.btnCancel.TabIndex = 8
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'frmContact
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(655, 437)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.tbctrlContact)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(671, 471)
		Me.Name = "frmContact"
		Me.ShowInTaskbar = False
		Me.Text = "Contact Information"
		Me.tbctrlContact.ResumeLayout(False)
		Me.tbpgGeneral.ResumeLayout(False)
		Me.tbpgGeneral.PerformLayout()
		Me.grpbxTDDTYYNumbers.ResumeLayout(False)
		Me.grpbxTDDTYYNumbers.PerformLayout()
		Me.grpbxEmailAddresses.ResumeLayout(False)
		Me.grpbxEmailAddresses.PerformLayout()
		Me.grpbxFaxNumbers.ResumeLayout(False)
		Me.grpbxFaxNumbers.PerformLayout()
		Me.grpbxInstructions.ResumeLayout(False)
		Me.grpbxInstructions.PerformLayout()
		Me.grpbxVoiceTelephones.ResumeLayout(False)
		Me.grpbxVoiceTelephones.PerformLayout()
		Me.grpbxPrimaryContact.ResumeLayout(False)
		Me.grpbxPrimaryContact.PerformLayout()
		Me.tbpgAddress.ResumeLayout(False)
		Me.grpbxAddress.ResumeLayout(False)
		Me.grpbxAddress.PerformLayout()
		Me.grpbxAddressLines.ResumeLayout(False)
		Me.grpbxAddressLines.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents tbctrlContact As System.Windows.Forms.TabControl
	Friend WithEvents tbpgGeneral As System.Windows.Forms.TabPage
	Friend WithEvents txtbxPosition As System.Windows.Forms.TextBox
	Friend WithEvents txtbxOrganization As System.Windows.Forms.TextBox
	Friend WithEvents txtbxPerson As System.Windows.Forms.TextBox
	Friend WithEvents lblPosition As System.Windows.Forms.Label
	Friend WithEvents lblOrganization As System.Windows.Forms.Label
	Friend WithEvents lblPerson As System.Windows.Forms.Label
	Friend WithEvents grpbxPrimaryContact As System.Windows.Forms.GroupBox
	Friend WithEvents rdobtnOrganization As System.Windows.Forms.RadioButton
	Friend WithEvents rdobtnPerson As System.Windows.Forms.RadioButton
	Friend WithEvents tbpgAddress As System.Windows.Forms.TabPage
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents grpbxVoiceTelephones As System.Windows.Forms.GroupBox
	Friend WithEvents txtbxCurrVoiceNum As System.Windows.Forms.TextBox
	Friend WithEvents lblCurrVoiceNum As System.Windows.Forms.Label
	Friend WithEvents txtbxHoursOfService As System.Windows.Forms.TextBox
	Friend WithEvents lblHoursOfService As System.Windows.Forms.Label
	Friend WithEvents grpbxInstructions As System.Windows.Forms.GroupBox
	Friend WithEvents txtbxInstructions As System.Windows.Forms.TextBox
	Friend WithEvents grpbxAddress As System.Windows.Forms.GroupBox
	Friend WithEvents grpbxAddressLines As System.Windows.Forms.GroupBox
	Friend WithEvents cmbxAddressType As System.Windows.Forms.ComboBox
	Friend WithEvents lblAddressType As System.Windows.Forms.Label
	Friend WithEvents lblCurrAddress As System.Windows.Forms.Label
	Friend WithEvents txtbxCountry As System.Windows.Forms.TextBox
	Friend WithEvents lblCountry As System.Windows.Forms.Label
	Friend WithEvents txtbxPostalCode As System.Windows.Forms.TextBox
	Friend WithEvents txtbxStateProvince As System.Windows.Forms.TextBox
	Friend WithEvents txtbxCity As System.Windows.Forms.TextBox
	Friend WithEvents lblPostalCode As System.Windows.Forms.Label
	Friend WithEvents lblStateProvince As System.Windows.Forms.Label
	Friend WithEvents lblCity As System.Windows.Forms.Label
	Friend WithEvents txtbxCurrAddressLine As System.Windows.Forms.TextBox
	Friend WithEvents lblCurrAddressLine As System.Windows.Forms.Label
	Friend WithEvents itmslctrCurrVoiceNumber As mwOpenMetadataManagerControls.ctrlItemSelector
	Friend WithEvents itmslctrCurrAddress As mwOpenMetadataManagerControls.ctrlItemSelector
	Friend WithEvents itmslctrCurrAddressLine As mwOpenMetadataManagerControls.ctrlItemSelector
	Friend WithEvents grpbxTDDTYYNumbers As System.Windows.Forms.GroupBox
	Friend WithEvents itmslctrCurrTDDTYYNumber As mwOpenMetadataManagerControls.ctrlItemSelector
	Friend WithEvents txtbxCurrTDDTYYNumber As System.Windows.Forms.TextBox
	Friend WithEvents lblCurrTDDTYYNumber As System.Windows.Forms.Label
	Friend WithEvents grpbxEmailAddresses As System.Windows.Forms.GroupBox
	Friend WithEvents itmslctrCurrEmailAddress As mwOpenMetadataManagerControls.ctrlItemSelector
	Friend WithEvents txtbxCurrEmailAddress As System.Windows.Forms.TextBox
	Friend WithEvents lblCurrEmailAddress As System.Windows.Forms.Label
	Friend WithEvents grpbxFaxNumbers As System.Windows.Forms.GroupBox
	Friend WithEvents itmslctrCurrFaxNumber As mwOpenMetadataManagerControls.ctrlItemSelector
	Friend WithEvents txtbxCurrFaxNumber As System.Windows.Forms.TextBox
	Friend WithEvents lblCurrFaxNumber As System.Windows.Forms.Label
End Class
