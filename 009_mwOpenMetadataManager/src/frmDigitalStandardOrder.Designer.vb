<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDigitalStandardOrder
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
        Me.itmslctrCurrDigitalOrder = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCurrDigitalOrder = New System.Windows.Forms.Label
        Me.tbctrlDigitalForm = New System.Windows.Forms.TabControl
        Me.tbpgDigitalGeneral = New System.Windows.Forms.TabPage
        Me.txtbxDigitalFileDecomTech = New System.Windows.Forms.ComboBox
        Me.lblDigitalFileDecomTech = New System.Windows.Forms.Label
        Me.txtbxDigitalInfoContent = New System.Windows.Forms.TextBox
        Me.lblDigitalInfoContent = New System.Windows.Forms.Label
        Me.txtbxDigitalFormatSpec = New System.Windows.Forms.TextBox
        Me.lblDigitalFormatSpec = New System.Windows.Forms.Label
        Me.rdobtnDigitalFormatVersionDate = New System.Windows.Forms.RadioButton
        Me.rdobtnDigitalFormatVersionNum = New System.Windows.Forms.RadioButton
        Me.txtbxDigitalTransferSize = New System.Windows.Forms.TextBox
        Me.lblDigitalTransferSize = New System.Windows.Forms.Label
        Me.cmbxDigitalFormatName = New System.Windows.Forms.ComboBox
        Me.lblDigitalFormatName = New System.Windows.Forms.Label
        Me.txtbxDigitalFormatVersion = New System.Windows.Forms.TextBox
        Me.lblDigitalFormatVersion = New System.Windows.Forms.Label
        Me.tbpgDigitalOnlineTransfer = New System.Windows.Forms.TabPage
        Me.grpbxCurrOnlineTransfer = New System.Windows.Forms.GroupBox
        Me.grpbxComputerContactInfo = New System.Windows.Forms.GroupBox
        Me.rdobtnDialup = New System.Windows.Forms.RadioButton
        Me.rdobtnNetworkAddress = New System.Windows.Forms.RadioButton
        Me.itmslctrCurrComputerContact = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCurrComputerContact = New System.Windows.Forms.Label
        Me.grpbxDialup = New System.Windows.Forms.GroupBox
        Me.grpbxDialupFilename = New System.Windows.Forms.GroupBox
        Me.itmslctrDialupFilename = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxDialupFilename = New System.Windows.Forms.TextBox
        Me.grpbxDialupNumber = New System.Windows.Forms.GroupBox
        Me.itmslctrDialupNumber = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxDialupNumber = New System.Windows.Forms.TextBox
        Me.cmbxCompression = New System.Windows.Forms.ComboBox
        Me.lblCompression = New System.Windows.Forms.Label
        Me.cmbxStopbits = New System.Windows.Forms.ComboBox
        Me.lblStopBits = New System.Windows.Forms.Label
        Me.cmbxDatabits = New System.Windows.Forms.ComboBox
        Me.lblDatabits = New System.Windows.Forms.Label
        Me.cmbxParity = New System.Windows.Forms.ComboBox
        Me.lblParity = New System.Windows.Forms.Label
        Me.txtbxHighestBPS = New System.Windows.Forms.TextBox
        Me.lblHighestBPS = New System.Windows.Forms.Label
        Me.txtbxLowestBPS = New System.Windows.Forms.TextBox
        Me.lblLowestBPS = New System.Windows.Forms.Label
        Me.grpbxNetworkAddress = New System.Windows.Forms.GroupBox
        Me.txtbxNetworkResourceAddress = New System.Windows.Forms.TextBox
        Me.lblNetworkResourceAddress = New System.Windows.Forms.Label
        Me.itmslctrCurrNetAddress = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCurrNetAddress = New System.Windows.Forms.Label
        Me.txtbxOnlineComputerOS = New System.Windows.Forms.TextBox
        Me.lblOnlineComputerOS = New System.Windows.Forms.Label
        Me.txtbxAccessInstructions = New System.Windows.Forms.TextBox
        Me.lblAccessInstructions = New System.Windows.Forms.Label
        Me.itmslctrCurrOnlineTransfer = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCurrOnlineTransfer = New System.Windows.Forms.Label
        Me.tbpgDigitalOfflineTransfer = New System.Windows.Forms.TabPage
        Me.itmslctrCurrOfflineTransfer = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCurrOfflineTransfer = New System.Windows.Forms.Label
        Me.grpbxOfflineTransfer = New System.Windows.Forms.GroupBox
        Me.grpbxCompatibilityInformation = New System.Windows.Forms.GroupBox
        Me.txtbxCompatibilityInformation = New System.Windows.Forms.TextBox
        Me.grpbxRecordingFormats = New System.Windows.Forms.GroupBox
        Me.cmbxRecordingFormats = New System.Windows.Forms.ComboBox
        Me.itmslctrRecordingFormats = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxRecordingDensities = New System.Windows.Forms.GroupBox
        Me.itmslctrRecordingDensities = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxRecordingDensities = New System.Windows.Forms.TextBox
        Me.txtbxRecordingDensityUnits = New System.Windows.Forms.TextBox
        Me.lblRecordingDensityUnits = New System.Windows.Forms.Label
        Me.cmbxOfflineMedia = New System.Windows.Forms.ComboBox
        Me.lblOfflineMedia = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.tbctrlDigitalForm.SuspendLayout()
        Me.tbpgDigitalGeneral.SuspendLayout()
        Me.tbpgDigitalOnlineTransfer.SuspendLayout()
        Me.grpbxCurrOnlineTransfer.SuspendLayout()
        Me.grpbxComputerContactInfo.SuspendLayout()
        Me.grpbxDialup.SuspendLayout()
        Me.grpbxDialupFilename.SuspendLayout()
        Me.grpbxDialupNumber.SuspendLayout()
        Me.grpbxNetworkAddress.SuspendLayout()
        Me.tbpgDigitalOfflineTransfer.SuspendLayout()
        Me.grpbxOfflineTransfer.SuspendLayout()
        Me.grpbxCompatibilityInformation.SuspendLayout()
        Me.grpbxRecordingFormats.SuspendLayout()
        Me.grpbxRecordingDensities.SuspendLayout()
        Me.SuspendLayout()
        '
        'itmslctrCurrDigitalOrder
        '
        Me.itmslctrCurrDigitalOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrCurrDigitalOrder.Location = New System.Drawing.Point(115, 2)
        Me.itmslctrCurrDigitalOrder.Maximum = 1
        Me.itmslctrCurrDigitalOrder.Name = "itmslctrCurrDigitalOrder"
        Me.itmslctrCurrDigitalOrder.Size = New System.Drawing.Size(462, 30)
        Me.itmslctrCurrDigitalOrder.TabIndex = 108
        Me.itmslctrCurrDigitalOrder.Value = 1
        '
        'lblCurrDigitalOrder
        '
        Me.lblCurrDigitalOrder.Location = New System.Drawing.Point(6, 11)
        Me.lblCurrDigitalOrder.Name = "lblCurrDigitalOrder"
        Me.lblCurrDigitalOrder.Size = New System.Drawing.Size(162, 19)
        Me.lblCurrDigitalOrder.TabIndex = 107
        Me.lblCurrDigitalOrder.Text = "Current Digital Order:"
        '
        'tbctrlDigitalForm
        '
        Me.tbctrlDigitalForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbctrlDigitalForm.Controls.Add(Me.tbpgDigitalGeneral)
        Me.tbctrlDigitalForm.Controls.Add(Me.tbpgDigitalOnlineTransfer)
        Me.tbctrlDigitalForm.Controls.Add(Me.tbpgDigitalOfflineTransfer)
        Me.tbctrlDigitalForm.Location = New System.Drawing.Point(1, 35)
        Me.tbctrlDigitalForm.Name = "tbctrlDigitalForm"
        Me.tbctrlDigitalForm.SelectedIndex = 0
        Me.tbctrlDigitalForm.Size = New System.Drawing.Size(591, 392)
        Me.tbctrlDigitalForm.TabIndex = 106
        '
        'tbpgDigitalGeneral
        '
        Me.tbpgDigitalGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.tbpgDigitalGeneral.Controls.Add(Me.txtbxDigitalFileDecomTech)
        Me.tbpgDigitalGeneral.Controls.Add(Me.lblDigitalFileDecomTech)
        Me.tbpgDigitalGeneral.Controls.Add(Me.txtbxDigitalInfoContent)
        Me.tbpgDigitalGeneral.Controls.Add(Me.lblDigitalInfoContent)
        Me.tbpgDigitalGeneral.Controls.Add(Me.txtbxDigitalFormatSpec)
        Me.tbpgDigitalGeneral.Controls.Add(Me.lblDigitalFormatSpec)
        Me.tbpgDigitalGeneral.Controls.Add(Me.rdobtnDigitalFormatVersionDate)
        Me.tbpgDigitalGeneral.Controls.Add(Me.rdobtnDigitalFormatVersionNum)
        Me.tbpgDigitalGeneral.Controls.Add(Me.txtbxDigitalTransferSize)
        Me.tbpgDigitalGeneral.Controls.Add(Me.lblDigitalTransferSize)
        Me.tbpgDigitalGeneral.Controls.Add(Me.cmbxDigitalFormatName)
        Me.tbpgDigitalGeneral.Controls.Add(Me.lblDigitalFormatName)
        Me.tbpgDigitalGeneral.Controls.Add(Me.txtbxDigitalFormatVersion)
        Me.tbpgDigitalGeneral.Controls.Add(Me.lblDigitalFormatVersion)
        Me.tbpgDigitalGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDigitalGeneral.Name = "tbpgDigitalGeneral"
        Me.tbpgDigitalGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDigitalGeneral.Size = New System.Drawing.Size(583, 366)
        Me.tbpgDigitalGeneral.TabIndex = 0
        Me.tbpgDigitalGeneral.Text = "General"
        '
        'txtbxDigitalFileDecomTech
        '
        Me.txtbxDigitalFileDecomTech.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxDigitalFileDecomTech.FormattingEnabled = True
        Me.txtbxDigitalFileDecomTech.Items.AddRange(New Object() {"No compression applied"})
        Me.txtbxDigitalFileDecomTech.Location = New System.Drawing.Point(121, 185)
        Me.txtbxDigitalFileDecomTech.Name = "txtbxDigitalFileDecomTech"
        Me.txtbxDigitalFileDecomTech.Size = New System.Drawing.Size(470, 21)
        Me.txtbxDigitalFileDecomTech.TabIndex = 90
        '
        'lblDigitalFileDecomTech
        '
        Me.lblDigitalFileDecomTech.Location = New System.Drawing.Point(5, 176)
        Me.lblDigitalFileDecomTech.Name = "lblDigitalFileDecomTech"
        Me.lblDigitalFileDecomTech.Size = New System.Drawing.Size(106, 40)
        Me.lblDigitalFileDecomTech.TabIndex = 91
        Me.lblDigitalFileDecomTech.Text = "File Decompression Technique:"
        '
        'txtbxDigitalInfoContent
        '
        Me.txtbxDigitalInfoContent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxDigitalInfoContent.Location = New System.Drawing.Point(121, 146)
        Me.txtbxDigitalInfoContent.Name = "txtbxDigitalInfoContent"
        Me.txtbxDigitalInfoContent.Size = New System.Drawing.Size(469, 20)
        Me.txtbxDigitalInfoContent.TabIndex = 89
        '
        'lblDigitalInfoContent
        '
        Me.lblDigitalInfoContent.Location = New System.Drawing.Point(5, 151)
        Me.lblDigitalInfoContent.Name = "lblDigitalInfoContent"
        Me.lblDigitalInfoContent.Size = New System.Drawing.Size(147, 19)
        Me.lblDigitalInfoContent.TabIndex = 88
        Me.lblDigitalInfoContent.Text = "Information Content:"
        '
        'txtbxDigitalFormatSpec
        '
        Me.txtbxDigitalFormatSpec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxDigitalFormatSpec.Location = New System.Drawing.Point(122, 91)
        Me.txtbxDigitalFormatSpec.Name = "txtbxDigitalFormatSpec"
        Me.txtbxDigitalFormatSpec.Size = New System.Drawing.Size(468, 20)
        Me.txtbxDigitalFormatSpec.TabIndex = 87
        '
        'lblDigitalFormatSpec
        '
        Me.lblDigitalFormatSpec.Location = New System.Drawing.Point(6, 94)
        Me.lblDigitalFormatSpec.Name = "lblDigitalFormatSpec"
        Me.lblDigitalFormatSpec.Size = New System.Drawing.Size(147, 19)
        Me.lblDigitalFormatSpec.TabIndex = 86
        Me.lblDigitalFormatSpec.Text = "Format Specification:"
        '
        'rdobtnDigitalFormatVersionDate
        '
        Me.rdobtnDigitalFormatVersionDate.AutoSize = True
        Me.rdobtnDigitalFormatVersionDate.Location = New System.Drawing.Point(201, 61)
        Me.rdobtnDigitalFormatVersionDate.Name = "rdobtnDigitalFormatVersionDate"
        Me.rdobtnDigitalFormatVersionDate.Size = New System.Drawing.Size(48, 17)
        Me.rdobtnDigitalFormatVersionDate.TabIndex = 85
        Me.rdobtnDigitalFormatVersionDate.Text = "Date"
        Me.rdobtnDigitalFormatVersionDate.UseVisualStyleBackColor = True
        '
        'rdobtnDigitalFormatVersionNum
        '
        Me.rdobtnDigitalFormatVersionNum.AutoSize = True
        Me.rdobtnDigitalFormatVersionNum.Checked = True
        Me.rdobtnDigitalFormatVersionNum.Location = New System.Drawing.Point(122, 61)
        Me.rdobtnDigitalFormatVersionNum.Name = "rdobtnDigitalFormatVersionNum"
        Me.rdobtnDigitalFormatVersionNum.Size = New System.Drawing.Size(62, 17)
        Me.rdobtnDigitalFormatVersionNum.TabIndex = 84
        Me.rdobtnDigitalFormatVersionNum.TabStop = True
        Me.rdobtnDigitalFormatVersionNum.Text = "Number"
        Me.rdobtnDigitalFormatVersionNum.UseVisualStyleBackColor = True
        '
        'txtbxDigitalTransferSize
        '
        Me.txtbxDigitalTransferSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxDigitalTransferSize.Location = New System.Drawing.Point(121, 117)
        Me.txtbxDigitalTransferSize.Name = "txtbxDigitalTransferSize"
        Me.txtbxDigitalTransferSize.Size = New System.Drawing.Size(469, 20)
        Me.txtbxDigitalTransferSize.TabIndex = 81
        '
        'lblDigitalTransferSize
        '
        Me.lblDigitalTransferSize.Location = New System.Drawing.Point(6, 120)
        Me.lblDigitalTransferSize.Name = "lblDigitalTransferSize"
        Me.lblDigitalTransferSize.Size = New System.Drawing.Size(147, 19)
        Me.lblDigitalTransferSize.TabIndex = 80
        Me.lblDigitalTransferSize.Text = "Transfer Size:"
        '
        'cmbxDigitalFormatName
        '
        Me.cmbxDigitalFormatName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxDigitalFormatName.FormattingEnabled = True
        Me.cmbxDigitalFormatName.Items.AddRange(New Object() {"ARCE", "ARCG", "ASCII", "BIL", "BIP", "BSQ", "CDF", "CFF", "COORD", "DEM", "DFAD", "DGN", "DIGEST", "DLG", "DTED", "DWG", "DX90", "DXF", "ERDAS", "GRASS", "HDF", "IGDS", "IGES", "MOSS", "netCDF", "NITF", "RPF", "RVC", "RVF", "SDTS", "SIF", "SLF", "TIFF", "TGRLN", "VPF"})
        Me.cmbxDigitalFormatName.Location = New System.Drawing.Point(122, 9)
        Me.cmbxDigitalFormatName.Name = "cmbxDigitalFormatName"
        Me.cmbxDigitalFormatName.Size = New System.Drawing.Size(468, 21)
        Me.cmbxDigitalFormatName.TabIndex = 78
        '
        'lblDigitalFormatName
        '
        Me.lblDigitalFormatName.Location = New System.Drawing.Point(6, 12)
        Me.lblDigitalFormatName.Name = "lblDigitalFormatName"
        Me.lblDigitalFormatName.Size = New System.Drawing.Size(123, 21)
        Me.lblDigitalFormatName.TabIndex = 79
        Me.lblDigitalFormatName.Text = "Format Name:"
        '
        'txtbxDigitalFormatVersion
        '
        Me.txtbxDigitalFormatVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxDigitalFormatVersion.Location = New System.Drawing.Point(122, 36)
        Me.txtbxDigitalFormatVersion.Name = "txtbxDigitalFormatVersion"
        Me.txtbxDigitalFormatVersion.Size = New System.Drawing.Size(468, 20)
        Me.txtbxDigitalFormatVersion.TabIndex = 77
        '
        'lblDigitalFormatVersion
        '
        Me.lblDigitalFormatVersion.Location = New System.Drawing.Point(6, 39)
        Me.lblDigitalFormatVersion.Name = "lblDigitalFormatVersion"
        Me.lblDigitalFormatVersion.Size = New System.Drawing.Size(147, 19)
        Me.lblDigitalFormatVersion.TabIndex = 76
        Me.lblDigitalFormatVersion.Text = "Format Version:"
        '
        'tbpgDigitalOnlineTransfer
        '
        Me.tbpgDigitalOnlineTransfer.BackColor = System.Drawing.SystemColors.Control
        Me.tbpgDigitalOnlineTransfer.Controls.Add(Me.grpbxCurrOnlineTransfer)
        Me.tbpgDigitalOnlineTransfer.Controls.Add(Me.itmslctrCurrOnlineTransfer)
        Me.tbpgDigitalOnlineTransfer.Controls.Add(Me.lblCurrOnlineTransfer)
        Me.tbpgDigitalOnlineTransfer.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDigitalOnlineTransfer.Name = "tbpgDigitalOnlineTransfer"
        Me.tbpgDigitalOnlineTransfer.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDigitalOnlineTransfer.Size = New System.Drawing.Size(583, 366)
        Me.tbpgDigitalOnlineTransfer.TabIndex = 1
        Me.tbpgDigitalOnlineTransfer.Text = "Online Transfer"
        '
        'grpbxCurrOnlineTransfer
        '
        Me.grpbxCurrOnlineTransfer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxCurrOnlineTransfer.Controls.Add(Me.grpbxComputerContactInfo)
        Me.grpbxCurrOnlineTransfer.Controls.Add(Me.txtbxOnlineComputerOS)
        Me.grpbxCurrOnlineTransfer.Controls.Add(Me.lblOnlineComputerOS)
        Me.grpbxCurrOnlineTransfer.Controls.Add(Me.txtbxAccessInstructions)
        Me.grpbxCurrOnlineTransfer.Controls.Add(Me.lblAccessInstructions)
        Me.grpbxCurrOnlineTransfer.Location = New System.Drawing.Point(5, 34)
        Me.grpbxCurrOnlineTransfer.Name = "grpbxCurrOnlineTransfer"
        Me.grpbxCurrOnlineTransfer.Size = New System.Drawing.Size(567, 326)
        Me.grpbxCurrOnlineTransfer.TabIndex = 90
        Me.grpbxCurrOnlineTransfer.TabStop = False
        '
        'grpbxComputerContactInfo
        '
        Me.grpbxComputerContactInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxComputerContactInfo.Controls.Add(Me.rdobtnDialup)
        Me.grpbxComputerContactInfo.Controls.Add(Me.rdobtnNetworkAddress)
        Me.grpbxComputerContactInfo.Controls.Add(Me.itmslctrCurrComputerContact)
        Me.grpbxComputerContactInfo.Controls.Add(Me.lblCurrComputerContact)
        Me.grpbxComputerContactInfo.Controls.Add(Me.grpbxDialup)
        Me.grpbxComputerContactInfo.Controls.Add(Me.grpbxNetworkAddress)
        Me.grpbxComputerContactInfo.Location = New System.Drawing.Point(9, 73)
        Me.grpbxComputerContactInfo.Name = "grpbxComputerContactInfo"
        Me.grpbxComputerContactInfo.Size = New System.Drawing.Size(552, 247)
        Me.grpbxComputerContactInfo.TabIndex = 92
        Me.grpbxComputerContactInfo.TabStop = False
        Me.grpbxComputerContactInfo.Text = "Computer Contact Information"
        '
        'rdobtnDialup
        '
        Me.rdobtnDialup.AutoSize = True
        Me.rdobtnDialup.Location = New System.Drawing.Point(131, 46)
        Me.rdobtnDialup.Name = "rdobtnDialup"
        Me.rdobtnDialup.Size = New System.Drawing.Size(112, 17)
        Me.rdobtnDialup.TabIndex = 71
        Me.rdobtnDialup.Text = "Dialup Instructions"
        Me.rdobtnDialup.UseVisualStyleBackColor = True
        '
        'rdobtnNetworkAddress
        '
        Me.rdobtnNetworkAddress.AutoSize = True
        Me.rdobtnNetworkAddress.Checked = True
        Me.rdobtnNetworkAddress.Location = New System.Drawing.Point(9, 46)
        Me.rdobtnNetworkAddress.Name = "rdobtnNetworkAddress"
        Me.rdobtnNetworkAddress.Size = New System.Drawing.Size(106, 17)
        Me.rdobtnNetworkAddress.TabIndex = 70
        Me.rdobtnNetworkAddress.TabStop = True
        Me.rdobtnNetworkAddress.Text = "Network Address"
        Me.rdobtnNetworkAddress.UseVisualStyleBackColor = True
        '
        'itmslctrCurrComputerContact
        '
        Me.itmslctrCurrComputerContact.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrCurrComputerContact.Location = New System.Drawing.Point(111, 14)
        Me.itmslctrCurrComputerContact.Maximum = 1
        Me.itmslctrCurrComputerContact.Name = "itmslctrCurrComputerContact"
        Me.itmslctrCurrComputerContact.Size = New System.Drawing.Size(435, 30)
        Me.itmslctrCurrComputerContact.TabIndex = 69
        Me.itmslctrCurrComputerContact.Value = 1
        '
        'lblCurrComputerContact
        '
        Me.lblCurrComputerContact.Location = New System.Drawing.Point(6, 23)
        Me.lblCurrComputerContact.Name = "lblCurrComputerContact"
        Me.lblCurrComputerContact.Size = New System.Drawing.Size(162, 19)
        Me.lblCurrComputerContact.TabIndex = 68
        Me.lblCurrComputerContact.Text = "Current Contact:"
        '
        'grpbxDialup
        '
        Me.grpbxDialup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxDialup.Controls.Add(Me.grpbxDialupFilename)
        Me.grpbxDialup.Controls.Add(Me.grpbxDialupNumber)
        Me.grpbxDialup.Controls.Add(Me.cmbxCompression)
        Me.grpbxDialup.Controls.Add(Me.lblCompression)
        Me.grpbxDialup.Controls.Add(Me.cmbxStopbits)
        Me.grpbxDialup.Controls.Add(Me.lblStopBits)
        Me.grpbxDialup.Controls.Add(Me.cmbxDatabits)
        Me.grpbxDialup.Controls.Add(Me.lblDatabits)
        Me.grpbxDialup.Controls.Add(Me.cmbxParity)
        Me.grpbxDialup.Controls.Add(Me.lblParity)
        Me.grpbxDialup.Controls.Add(Me.txtbxHighestBPS)
        Me.grpbxDialup.Controls.Add(Me.lblHighestBPS)
        Me.grpbxDialup.Controls.Add(Me.txtbxLowestBPS)
        Me.grpbxDialup.Controls.Add(Me.lblLowestBPS)
        Me.grpbxDialup.Location = New System.Drawing.Point(9, 61)
        Me.grpbxDialup.Name = "grpbxDialup"
        Me.grpbxDialup.Size = New System.Drawing.Size(543, 180)
        Me.grpbxDialup.TabIndex = 73
        Me.grpbxDialup.TabStop = False
        '
        'grpbxDialupFilename
        '
        Me.grpbxDialupFilename.Controls.Add(Me.itmslctrDialupFilename)
        Me.grpbxDialupFilename.Controls.Add(Me.txtbxDialupFilename)
        Me.grpbxDialupFilename.Location = New System.Drawing.Point(259, 87)
        Me.grpbxDialupFilename.Name = "grpbxDialupFilename"
        Me.grpbxDialupFilename.Size = New System.Drawing.Size(287, 81)
        Me.grpbxDialupFilename.TabIndex = 103
        Me.grpbxDialupFilename.TabStop = False
        Me.grpbxDialupFilename.Text = "Dialup Filename"
        '
        'itmslctrDialupFilename
        '
        Me.itmslctrDialupFilename.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrDialupFilename.Location = New System.Drawing.Point(6, 19)
        Me.itmslctrDialupFilename.Maximum = 1
        Me.itmslctrDialupFilename.Name = "itmslctrDialupFilename"
        Me.itmslctrDialupFilename.Size = New System.Drawing.Size(275, 30)
        Me.itmslctrDialupFilename.TabIndex = 93
        Me.itmslctrDialupFilename.Value = 1
        '
        'txtbxDialupFilename
        '
        Me.txtbxDialupFilename.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxDialupFilename.Location = New System.Drawing.Point(6, 55)
        Me.txtbxDialupFilename.Name = "txtbxDialupFilename"
        Me.txtbxDialupFilename.Size = New System.Drawing.Size(275, 20)
        Me.txtbxDialupFilename.TabIndex = 92
        '
        'grpbxDialupNumber
        '
        Me.grpbxDialupNumber.Controls.Add(Me.itmslctrDialupNumber)
        Me.grpbxDialupNumber.Controls.Add(Me.txtbxDialupNumber)
        Me.grpbxDialupNumber.Location = New System.Drawing.Point(6, 87)
        Me.grpbxDialupNumber.Name = "grpbxDialupNumber"
        Me.grpbxDialupNumber.Size = New System.Drawing.Size(253, 81)
        Me.grpbxDialupNumber.TabIndex = 102
        Me.grpbxDialupNumber.TabStop = False
        Me.grpbxDialupNumber.Text = "Dialup Telephone Numbers"
        '
        'itmslctrDialupNumber
        '
        Me.itmslctrDialupNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrDialupNumber.Location = New System.Drawing.Point(6, 19)
        Me.itmslctrDialupNumber.Maximum = 1
        Me.itmslctrDialupNumber.Name = "itmslctrDialupNumber"
        Me.itmslctrDialupNumber.Size = New System.Drawing.Size(241, 30)
        Me.itmslctrDialupNumber.TabIndex = 93
        Me.itmslctrDialupNumber.Value = 1
        '
        'txtbxDialupNumber
        '
        Me.txtbxDialupNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxDialupNumber.Location = New System.Drawing.Point(6, 55)
        Me.txtbxDialupNumber.Name = "txtbxDialupNumber"
        Me.txtbxDialupNumber.Size = New System.Drawing.Size(241, 20)
        Me.txtbxDialupNumber.TabIndex = 92
        '
        'cmbxCompression
        '
        Me.cmbxCompression.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxCompression.FormattingEnabled = True
        Me.cmbxCompression.Items.AddRange(New Object() {"V.32 ", "V.32bis ", "V.42", "V.42bis"})
        Me.cmbxCompression.Location = New System.Drawing.Point(277, 60)
        Me.cmbxCompression.Name = "cmbxCompression"
        Me.cmbxCompression.Size = New System.Drawing.Size(260, 21)
        Me.cmbxCompression.TabIndex = 100
        '
        'lblCompression
        '
        Me.lblCompression.Location = New System.Drawing.Point(208, 63)
        Me.lblCompression.Name = "lblCompression"
        Me.lblCompression.Size = New System.Drawing.Size(123, 21)
        Me.lblCompression.TabIndex = 101
        Me.lblCompression.Text = "Compression:"
        '
        'cmbxStopbits
        '
        Me.cmbxStopbits.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxStopbits.FormattingEnabled = True
        Me.cmbxStopbits.Items.AddRange(New Object() {"1", "2"})
        Me.cmbxStopbits.Location = New System.Drawing.Point(277, 37)
        Me.cmbxStopbits.Name = "cmbxStopbits"
        Me.cmbxStopbits.Size = New System.Drawing.Size(260, 21)
        Me.cmbxStopbits.TabIndex = 98
        '
        'lblStopBits
        '
        Me.lblStopBits.Location = New System.Drawing.Point(208, 40)
        Me.lblStopBits.Name = "lblStopBits"
        Me.lblStopBits.Size = New System.Drawing.Size(123, 21)
        Me.lblStopBits.TabIndex = 99
        Me.lblStopBits.Text = "Stop Bits:"
        '
        'cmbxDatabits
        '
        Me.cmbxDatabits.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxDatabits.FormattingEnabled = True
        Me.cmbxDatabits.Items.AddRange(New Object() {"7", "8"})
        Me.cmbxDatabits.Location = New System.Drawing.Point(277, 13)
        Me.cmbxDatabits.Name = "cmbxDatabits"
        Me.cmbxDatabits.Size = New System.Drawing.Size(260, 21)
        Me.cmbxDatabits.TabIndex = 96
        '
        'lblDatabits
        '
        Me.lblDatabits.Location = New System.Drawing.Point(208, 16)
        Me.lblDatabits.Name = "lblDatabits"
        Me.lblDatabits.Size = New System.Drawing.Size(123, 21)
        Me.lblDatabits.TabIndex = 97
        Me.lblDatabits.Text = "Data Bits:"
        '
        'cmbxParity
        '
        Me.cmbxParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbxParity.FormattingEnabled = True
        Me.cmbxParity.Items.AddRange(New Object() {"", "None ", "Odd ", "Even", "Mark", "Space"})
        Me.cmbxParity.Location = New System.Drawing.Point(73, 63)
        Me.cmbxParity.Name = "cmbxParity"
        Me.cmbxParity.Size = New System.Drawing.Size(129, 21)
        Me.cmbxParity.TabIndex = 94
        '
        'lblParity
        '
        Me.lblParity.Location = New System.Drawing.Point(3, 67)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.Size = New System.Drawing.Size(123, 21)
        Me.lblParity.TabIndex = 95
        Me.lblParity.Text = "Parity:"
        '
        'txtbxHighestBPS
        '
        Me.txtbxHighestBPS.Location = New System.Drawing.Point(74, 37)
        Me.txtbxHighestBPS.Name = "txtbxHighestBPS"
        Me.txtbxHighestBPS.Size = New System.Drawing.Size(128, 20)
        Me.txtbxHighestBPS.TabIndex = 93
        '
        'lblHighestBPS
        '
        Me.lblHighestBPS.Location = New System.Drawing.Point(3, 40)
        Me.lblHighestBPS.Name = "lblHighestBPS"
        Me.lblHighestBPS.Size = New System.Drawing.Size(147, 19)
        Me.lblHighestBPS.TabIndex = 92
        Me.lblHighestBPS.Text = "Highest BPS:"
        '
        'txtbxLowestBPS
        '
        Me.txtbxLowestBPS.Location = New System.Drawing.Point(74, 13)
        Me.txtbxLowestBPS.Name = "txtbxLowestBPS"
        Me.txtbxLowestBPS.Size = New System.Drawing.Size(128, 20)
        Me.txtbxLowestBPS.TabIndex = 91
        '
        'lblLowestBPS
        '
        Me.lblLowestBPS.Location = New System.Drawing.Point(3, 16)
        Me.lblLowestBPS.Name = "lblLowestBPS"
        Me.lblLowestBPS.Size = New System.Drawing.Size(147, 19)
        Me.lblLowestBPS.TabIndex = 90
        Me.lblLowestBPS.Text = "Lowest BPS:"
        '
        'grpbxNetworkAddress
        '
        Me.grpbxNetworkAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxNetworkAddress.Controls.Add(Me.txtbxNetworkResourceAddress)
        Me.grpbxNetworkAddress.Controls.Add(Me.lblNetworkResourceAddress)
        Me.grpbxNetworkAddress.Controls.Add(Me.itmslctrCurrNetAddress)
        Me.grpbxNetworkAddress.Controls.Add(Me.lblCurrNetAddress)
        Me.grpbxNetworkAddress.Location = New System.Drawing.Point(9, 70)
        Me.grpbxNetworkAddress.Name = "grpbxNetworkAddress"
        Me.grpbxNetworkAddress.Size = New System.Drawing.Size(543, 83)
        Me.grpbxNetworkAddress.TabIndex = 72
        Me.grpbxNetworkAddress.TabStop = False
        '
        'txtbxNetworkResourceAddress
        '
        Me.txtbxNetworkResourceAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxNetworkResourceAddress.Location = New System.Drawing.Point(111, 44)
        Me.txtbxNetworkResourceAddress.Name = "txtbxNetworkResourceAddress"
        Me.txtbxNetworkResourceAddress.Size = New System.Drawing.Size(426, 20)
        Me.txtbxNetworkResourceAddress.TabIndex = 93
        '
        'lblNetworkResourceAddress
        '
        Me.lblNetworkResourceAddress.Location = New System.Drawing.Point(6, 40)
        Me.lblNetworkResourceAddress.Name = "lblNetworkResourceAddress"
        Me.lblNetworkResourceAddress.Size = New System.Drawing.Size(108, 33)
        Me.lblNetworkResourceAddress.TabIndex = 92
        Me.lblNetworkResourceAddress.Text = "Network Resource Address:"
        '
        'itmslctrCurrNetAddress
        '
        Me.itmslctrCurrNetAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrCurrNetAddress.Location = New System.Drawing.Point(111, 7)
        Me.itmslctrCurrNetAddress.Maximum = 1
        Me.itmslctrCurrNetAddress.Name = "itmslctrCurrNetAddress"
        Me.itmslctrCurrNetAddress.Size = New System.Drawing.Size(426, 30)
        Me.itmslctrCurrNetAddress.TabIndex = 71
        Me.itmslctrCurrNetAddress.Value = 1
        '
        'lblCurrNetAddress
        '
        Me.lblCurrNetAddress.Location = New System.Drawing.Point(6, 16)
        Me.lblCurrNetAddress.Name = "lblCurrNetAddress"
        Me.lblCurrNetAddress.Size = New System.Drawing.Size(162, 19)
        Me.lblCurrNetAddress.TabIndex = 70
        Me.lblCurrNetAddress.Text = "Current Address:"
        '
        'txtbxOnlineComputerOS
        '
        Me.txtbxOnlineComputerOS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxOnlineComputerOS.Location = New System.Drawing.Point(115, 39)
        Me.txtbxOnlineComputerOS.Name = "txtbxOnlineComputerOS"
        Me.txtbxOnlineComputerOS.Size = New System.Drawing.Size(446, 20)
        Me.txtbxOnlineComputerOS.TabIndex = 91
        '
        'lblOnlineComputerOS
        '
        Me.lblOnlineComputerOS.Location = New System.Drawing.Point(6, 35)
        Me.lblOnlineComputerOS.Name = "lblOnlineComputerOS"
        Me.lblOnlineComputerOS.Size = New System.Drawing.Size(121, 33)
        Me.lblOnlineComputerOS.TabIndex = 90
        Me.lblOnlineComputerOS.Text = "Online Computer and Operating System:"
        '
        'txtbxAccessInstructions
        '
        Me.txtbxAccessInstructions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAccessInstructions.Location = New System.Drawing.Point(115, 11)
        Me.txtbxAccessInstructions.Name = "txtbxAccessInstructions"
        Me.txtbxAccessInstructions.Size = New System.Drawing.Size(446, 20)
        Me.txtbxAccessInstructions.TabIndex = 89
        '
        'lblAccessInstructions
        '
        Me.lblAccessInstructions.Location = New System.Drawing.Point(6, 14)
        Me.lblAccessInstructions.Name = "lblAccessInstructions"
        Me.lblAccessInstructions.Size = New System.Drawing.Size(147, 19)
        Me.lblAccessInstructions.TabIndex = 88
        Me.lblAccessInstructions.Text = "Access Instructions:"
        '
        'itmslctrCurrOnlineTransfer
        '
        Me.itmslctrCurrOnlineTransfer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrCurrOnlineTransfer.Location = New System.Drawing.Point(129, 3)
        Me.itmslctrCurrOnlineTransfer.Maximum = 1
        Me.itmslctrCurrOnlineTransfer.Name = "itmslctrCurrOnlineTransfer"
        Me.itmslctrCurrOnlineTransfer.Size = New System.Drawing.Size(443, 30)
        Me.itmslctrCurrOnlineTransfer.TabIndex = 67
        Me.itmslctrCurrOnlineTransfer.Value = 1
        '
        'lblCurrOnlineTransfer
        '
        Me.lblCurrOnlineTransfer.Location = New System.Drawing.Point(6, 12)
        Me.lblCurrOnlineTransfer.Name = "lblCurrOnlineTransfer"
        Me.lblCurrOnlineTransfer.Size = New System.Drawing.Size(162, 19)
        Me.lblCurrOnlineTransfer.TabIndex = 66
        Me.lblCurrOnlineTransfer.Text = "Current Online Transfer:"
        '
        'tbpgDigitalOfflineTransfer
        '
        Me.tbpgDigitalOfflineTransfer.BackColor = System.Drawing.SystemColors.Control
        Me.tbpgDigitalOfflineTransfer.Controls.Add(Me.itmslctrCurrOfflineTransfer)
        Me.tbpgDigitalOfflineTransfer.Controls.Add(Me.lblCurrOfflineTransfer)
        Me.tbpgDigitalOfflineTransfer.Controls.Add(Me.grpbxOfflineTransfer)
        Me.tbpgDigitalOfflineTransfer.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDigitalOfflineTransfer.Name = "tbpgDigitalOfflineTransfer"
        Me.tbpgDigitalOfflineTransfer.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDigitalOfflineTransfer.Size = New System.Drawing.Size(583, 366)
        Me.tbpgDigitalOfflineTransfer.TabIndex = 2
        Me.tbpgDigitalOfflineTransfer.Text = "Offline Transfer"
        '
        'itmslctrCurrOfflineTransfer
        '
        Me.itmslctrCurrOfflineTransfer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrCurrOfflineTransfer.Location = New System.Drawing.Point(126, 6)
        Me.itmslctrCurrOfflineTransfer.Maximum = 1
        Me.itmslctrCurrOfflineTransfer.Name = "itmslctrCurrOfflineTransfer"
        Me.itmslctrCurrOfflineTransfer.Size = New System.Drawing.Size(466, 30)
        Me.itmslctrCurrOfflineTransfer.TabIndex = 103
        Me.itmslctrCurrOfflineTransfer.Value = 1
        '
        'lblCurrOfflineTransfer
        '
        Me.lblCurrOfflineTransfer.Location = New System.Drawing.Point(3, 15)
        Me.lblCurrOfflineTransfer.Name = "lblCurrOfflineTransfer"
        Me.lblCurrOfflineTransfer.Size = New System.Drawing.Size(162, 19)
        Me.lblCurrOfflineTransfer.TabIndex = 102
        Me.lblCurrOfflineTransfer.Text = "Current Offline Transfer:"
        '
        'grpbxOfflineTransfer
        '
        Me.grpbxOfflineTransfer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxOfflineTransfer.Controls.Add(Me.grpbxCompatibilityInformation)
        Me.grpbxOfflineTransfer.Controls.Add(Me.grpbxRecordingFormats)
        Me.grpbxOfflineTransfer.Controls.Add(Me.grpbxRecordingDensities)
        Me.grpbxOfflineTransfer.Controls.Add(Me.txtbxRecordingDensityUnits)
        Me.grpbxOfflineTransfer.Controls.Add(Me.lblRecordingDensityUnits)
        Me.grpbxOfflineTransfer.Controls.Add(Me.cmbxOfflineMedia)
        Me.grpbxOfflineTransfer.Controls.Add(Me.lblOfflineMedia)
        Me.grpbxOfflineTransfer.Location = New System.Drawing.Point(3, 37)
        Me.grpbxOfflineTransfer.Name = "grpbxOfflineTransfer"
        Me.grpbxOfflineTransfer.Size = New System.Drawing.Size(587, 321)
        Me.grpbxOfflineTransfer.TabIndex = 104
        Me.grpbxOfflineTransfer.TabStop = False
        '
        'grpbxCompatibilityInformation
        '
        Me.grpbxCompatibilityInformation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxCompatibilityInformation.Controls.Add(Me.txtbxCompatibilityInformation)
        Me.grpbxCompatibilityInformation.Location = New System.Drawing.Point(3, 244)
        Me.grpbxCompatibilityInformation.Name = "grpbxCompatibilityInformation"
        Me.grpbxCompatibilityInformation.Size = New System.Drawing.Size(578, 77)
        Me.grpbxCompatibilityInformation.TabIndex = 105
        Me.grpbxCompatibilityInformation.TabStop = False
        Me.grpbxCompatibilityInformation.Text = "Compatibility Information"
        '
        'txtbxCompatibilityInformation
        '
        Me.txtbxCompatibilityInformation.AcceptsReturn = True
        Me.txtbxCompatibilityInformation.AcceptsTab = True
        Me.txtbxCompatibilityInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxCompatibilityInformation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxCompatibilityInformation.Multiline = True
        Me.txtbxCompatibilityInformation.Name = "txtbxCompatibilityInformation"
        Me.txtbxCompatibilityInformation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxCompatibilityInformation.Size = New System.Drawing.Size(572, 58)
        Me.txtbxCompatibilityInformation.TabIndex = 1
        '
        'grpbxRecordingFormats
        '
        Me.grpbxRecordingFormats.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxRecordingFormats.Controls.Add(Me.cmbxRecordingFormats)
        Me.grpbxRecordingFormats.Controls.Add(Me.itmslctrRecordingFormats)
        Me.grpbxRecordingFormats.Location = New System.Drawing.Point(3, 157)
        Me.grpbxRecordingFormats.Name = "grpbxRecordingFormats"
        Me.grpbxRecordingFormats.Size = New System.Drawing.Size(578, 81)
        Me.grpbxRecordingFormats.TabIndex = 104
        Me.grpbxRecordingFormats.TabStop = False
        Me.grpbxRecordingFormats.Text = "Recording Formats"
        '
        'cmbxRecordingFormats
        '
        Me.cmbxRecordingFormats.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxRecordingFormats.FormattingEnabled = True
        Me.cmbxRecordingFormats.Items.AddRange(New Object() {"cpio ", "tar ", "High Sierra ", "ISO 9660 ", "ISO 9660 with Rock Ridge extensions ", "ISO 9660 with Apple HFS extensions"})
        Me.cmbxRecordingFormats.Location = New System.Drawing.Point(6, 55)
        Me.cmbxRecordingFormats.Name = "cmbxRecordingFormats"
        Me.cmbxRecordingFormats.Size = New System.Drawing.Size(572, 21)
        Me.cmbxRecordingFormats.TabIndex = 101
        '
        'itmslctrRecordingFormats
        '
        Me.itmslctrRecordingFormats.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrRecordingFormats.Location = New System.Drawing.Point(6, 19)
        Me.itmslctrRecordingFormats.Maximum = 1
        Me.itmslctrRecordingFormats.Name = "itmslctrRecordingFormats"
        Me.itmslctrRecordingFormats.Size = New System.Drawing.Size(566, 30)
        Me.itmslctrRecordingFormats.TabIndex = 93
        Me.itmslctrRecordingFormats.Value = 1
        '
        'grpbxRecordingDensities
        '
        Me.grpbxRecordingDensities.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxRecordingDensities.Controls.Add(Me.itmslctrRecordingDensities)
        Me.grpbxRecordingDensities.Controls.Add(Me.txtbxRecordingDensities)
        Me.grpbxRecordingDensities.Location = New System.Drawing.Point(3, 44)
        Me.grpbxRecordingDensities.Name = "grpbxRecordingDensities"
        Me.grpbxRecordingDensities.Size = New System.Drawing.Size(578, 81)
        Me.grpbxRecordingDensities.TabIndex = 103
        Me.grpbxRecordingDensities.TabStop = False
        Me.grpbxRecordingDensities.Text = "Recording Densities"
        '
        'itmslctrRecordingDensities
        '
        Me.itmslctrRecordingDensities.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrRecordingDensities.Location = New System.Drawing.Point(6, 19)
        Me.itmslctrRecordingDensities.Maximum = 1
        Me.itmslctrRecordingDensities.Name = "itmslctrRecordingDensities"
        Me.itmslctrRecordingDensities.Size = New System.Drawing.Size(566, 30)
        Me.itmslctrRecordingDensities.TabIndex = 93
        Me.itmslctrRecordingDensities.Value = 1
        '
        'txtbxRecordingDensities
        '
        Me.txtbxRecordingDensities.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxRecordingDensities.Location = New System.Drawing.Point(6, 55)
        Me.txtbxRecordingDensities.Name = "txtbxRecordingDensities"
        Me.txtbxRecordingDensities.Size = New System.Drawing.Size(566, 20)
        Me.txtbxRecordingDensities.TabIndex = 92
        '
        'txtbxRecordingDensityUnits
        '
        Me.txtbxRecordingDensityUnits.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxRecordingDensityUnits.Location = New System.Drawing.Point(139, 131)
        Me.txtbxRecordingDensityUnits.Name = "txtbxRecordingDensityUnits"
        Me.txtbxRecordingDensityUnits.Size = New System.Drawing.Size(442, 20)
        Me.txtbxRecordingDensityUnits.TabIndex = 99
        '
        'lblRecordingDensityUnits
        '
        Me.lblRecordingDensityUnits.Location = New System.Drawing.Point(9, 134)
        Me.lblRecordingDensityUnits.Name = "lblRecordingDensityUnits"
        Me.lblRecordingDensityUnits.Size = New System.Drawing.Size(147, 19)
        Me.lblRecordingDensityUnits.TabIndex = 98
        Me.lblRecordingDensityUnits.Text = "Recording Density Units:"
        '
        'cmbxOfflineMedia
        '
        Me.cmbxOfflineMedia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxOfflineMedia.FormattingEnabled = True
        Me.cmbxOfflineMedia.Items.AddRange(New Object() {"CD-ROM ", "3-1/2 inch floppy disk ", "5-1/4 inch floppy disk ", "9-track tape ", "4 mm cartridge tape ", "8 mm cartridge tape ", "1/4-inch cartridge tape"})
        Me.cmbxOfflineMedia.Location = New System.Drawing.Point(96, 17)
        Me.cmbxOfflineMedia.Name = "cmbxOfflineMedia"
        Me.cmbxOfflineMedia.Size = New System.Drawing.Size(485, 21)
        Me.cmbxOfflineMedia.TabIndex = 100
        '
        'lblOfflineMedia
        '
        Me.lblOfflineMedia.Location = New System.Drawing.Point(10, 20)
        Me.lblOfflineMedia.Name = "lblOfflineMedia"
        Me.lblOfflineMedia.Size = New System.Drawing.Size(123, 21)
        Me.lblOfflineMedia.TabIndex = 101
        Me.lblOfflineMedia.Text = "Offline Media:"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(517, 431)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 109
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(436, 431)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 110
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmDigitalStandardOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 456)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.itmslctrCurrDigitalOrder)
        Me.Controls.Add(Me.lblCurrDigitalOrder)
        Me.Controls.Add(Me.tbctrlDigitalForm)
        Me.MinimumSize = New System.Drawing.Size(611, 492)
        Me.Name = "frmDigitalStandardOrder"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Digital Orders"
        Me.tbctrlDigitalForm.ResumeLayout(False)
        Me.tbpgDigitalGeneral.ResumeLayout(False)
        Me.tbpgDigitalGeneral.PerformLayout()
        Me.tbpgDigitalOnlineTransfer.ResumeLayout(False)
        Me.grpbxCurrOnlineTransfer.ResumeLayout(False)
        Me.grpbxCurrOnlineTransfer.PerformLayout()
        Me.grpbxComputerContactInfo.ResumeLayout(False)
        Me.grpbxComputerContactInfo.PerformLayout()
        Me.grpbxDialup.ResumeLayout(False)
        Me.grpbxDialup.PerformLayout()
        Me.grpbxDialupFilename.ResumeLayout(False)
        Me.grpbxDialupFilename.PerformLayout()
        Me.grpbxDialupNumber.ResumeLayout(False)
        Me.grpbxDialupNumber.PerformLayout()
        Me.grpbxNetworkAddress.ResumeLayout(False)
        Me.grpbxNetworkAddress.PerformLayout()
        Me.tbpgDigitalOfflineTransfer.ResumeLayout(False)
        Me.grpbxOfflineTransfer.ResumeLayout(False)
        Me.grpbxOfflineTransfer.PerformLayout()
        Me.grpbxCompatibilityInformation.ResumeLayout(False)
        Me.grpbxCompatibilityInformation.PerformLayout()
        Me.grpbxRecordingFormats.ResumeLayout(False)
        Me.grpbxRecordingDensities.ResumeLayout(False)
        Me.grpbxRecordingDensities.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmslctrCurrDigitalOrder As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents lblCurrDigitalOrder As System.Windows.Forms.Label
    Friend WithEvents tbctrlDigitalForm As System.Windows.Forms.TabControl
    Friend WithEvents tbpgDigitalGeneral As System.Windows.Forms.TabPage
    Friend WithEvents txtbxDigitalFileDecomTech As System.Windows.Forms.ComboBox
    Friend WithEvents lblDigitalFileDecomTech As System.Windows.Forms.Label
    Friend WithEvents txtbxDigitalInfoContent As System.Windows.Forms.TextBox
    Friend WithEvents lblDigitalInfoContent As System.Windows.Forms.Label
    Friend WithEvents txtbxDigitalFormatSpec As System.Windows.Forms.TextBox
    Friend WithEvents lblDigitalFormatSpec As System.Windows.Forms.Label
    Friend WithEvents rdobtnDigitalFormatVersionDate As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnDigitalFormatVersionNum As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxDigitalTransferSize As System.Windows.Forms.TextBox
    Friend WithEvents lblDigitalTransferSize As System.Windows.Forms.Label
    Friend WithEvents cmbxDigitalFormatName As System.Windows.Forms.ComboBox
    Friend WithEvents lblDigitalFormatName As System.Windows.Forms.Label
    Friend WithEvents txtbxDigitalFormatVersion As System.Windows.Forms.TextBox
    Friend WithEvents lblDigitalFormatVersion As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents tbpgDigitalOnlineTransfer As System.Windows.Forms.TabPage
    Friend WithEvents itmslctrCurrOnlineTransfer As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents lblCurrOnlineTransfer As System.Windows.Forms.Label
    Friend WithEvents tbpgDigitalOfflineTransfer As System.Windows.Forms.TabPage
    Friend WithEvents itmslctrCurrOfflineTransfer As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents lblCurrOfflineTransfer As System.Windows.Forms.Label
    Friend WithEvents grpbxOfflineTransfer As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxCompatibilityInformation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCompatibilityInformation As System.Windows.Forms.TextBox
    Friend WithEvents grpbxRecordingFormats As System.Windows.Forms.GroupBox
    Friend WithEvents cmbxRecordingFormats As System.Windows.Forms.ComboBox
    Friend WithEvents itmslctrRecordingFormats As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents grpbxRecordingDensities As System.Windows.Forms.GroupBox
    Friend WithEvents itmslctrRecordingDensities As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxRecordingDensities As System.Windows.Forms.TextBox
    Friend WithEvents txtbxRecordingDensityUnits As System.Windows.Forms.TextBox
    Friend WithEvents lblRecordingDensityUnits As System.Windows.Forms.Label
    Friend WithEvents cmbxOfflineMedia As System.Windows.Forms.ComboBox
    Friend WithEvents lblOfflineMedia As System.Windows.Forms.Label
    Friend WithEvents grpbxCurrOnlineTransfer As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxComputerContactInfo As System.Windows.Forms.GroupBox
    Friend WithEvents rdobtnDialup As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnNetworkAddress As System.Windows.Forms.RadioButton
    Friend WithEvents itmslctrCurrComputerContact As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents lblCurrComputerContact As System.Windows.Forms.Label
    Friend WithEvents grpbxDialup As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxDialupFilename As System.Windows.Forms.GroupBox
    Friend WithEvents itmslctrDialupFilename As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxDialupFilename As System.Windows.Forms.TextBox
    Friend WithEvents grpbxDialupNumber As System.Windows.Forms.GroupBox
    Friend WithEvents itmslctrDialupNumber As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxDialupNumber As System.Windows.Forms.TextBox
    Friend WithEvents cmbxCompression As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompression As System.Windows.Forms.Label
    Friend WithEvents cmbxStopbits As System.Windows.Forms.ComboBox
    Friend WithEvents lblStopBits As System.Windows.Forms.Label
    Friend WithEvents cmbxDatabits As System.Windows.Forms.ComboBox
    Friend WithEvents lblDatabits As System.Windows.Forms.Label
    Friend WithEvents cmbxParity As System.Windows.Forms.ComboBox
    Friend WithEvents lblParity As System.Windows.Forms.Label
    Friend WithEvents txtbxHighestBPS As System.Windows.Forms.TextBox
    Friend WithEvents lblHighestBPS As System.Windows.Forms.Label
    Friend WithEvents txtbxLowestBPS As System.Windows.Forms.TextBox
    Friend WithEvents lblLowestBPS As System.Windows.Forms.Label
    Friend WithEvents grpbxNetworkAddress As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxNetworkResourceAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblNetworkResourceAddress As System.Windows.Forms.Label
    Friend WithEvents itmslctrCurrNetAddress As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents lblCurrNetAddress As System.Windows.Forms.Label
    Friend WithEvents txtbxOnlineComputerOS As System.Windows.Forms.TextBox
    Friend WithEvents lblOnlineComputerOS As System.Windows.Forms.Label
    Friend WithEvents txtbxAccessInstructions As System.Windows.Forms.TextBox
    Friend WithEvents lblAccessInstructions As System.Windows.Forms.Label

End Class
