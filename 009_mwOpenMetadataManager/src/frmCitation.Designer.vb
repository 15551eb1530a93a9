<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCitation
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
        Me.tbctrlCitation = New System.Windows.Forms.TabControl
        Me.tbpgCitationBasic = New System.Windows.Forms.TabPage
        Me.cmbxPublicationTime = New System.Windows.Forms.ComboBox
        Me.grpbxOtherCitation = New System.Windows.Forms.GroupBox
        Me.txtbxOtherCitation = New System.Windows.Forms.TextBox
        Me.cmbxPresentationForm = New System.Windows.Forms.ComboBox
        Me.lblPresentationForm = New System.Windows.Forms.Label
        Me.txtbxEdition = New System.Windows.Forms.TextBox
        Me.lblEdition = New System.Windows.Forms.Label
        Me.cmbxPublicationDateOptions = New System.Windows.Forms.ComboBox
        Me.lblPublicationDate = New System.Windows.Forms.Label
        Me.lblPublicationTime = New System.Windows.Forms.Label
        Me.grpbxOriginators = New System.Windows.Forms.GroupBox
        Me.itmslctrCurrOriginator = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxCurrOriginator = New System.Windows.Forms.TextBox
        Me.lblCurrOriginator = New System.Windows.Forms.Label
        Me.txtbxTitle = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.tbpgCitationLocation = New System.Windows.Forms.TabPage
        Me.btnLargerWork = New System.Windows.Forms.Button
        Me.grpbxPublicationInfo = New System.Windows.Forms.GroupBox
        Me.txtbxPublisher = New System.Windows.Forms.TextBox
        Me.lblPublisher = New System.Windows.Forms.Label
        Me.txtbxPublicationPlace = New System.Windows.Forms.TextBox
        Me.lblPublicationPlace = New System.Windows.Forms.Label
        Me.grpbxSeriesInfo = New System.Windows.Forms.GroupBox
        Me.txtbxIssueIdent = New System.Windows.Forms.TextBox
        Me.lblissueIdent = New System.Windows.Forms.Label
        Me.txtbxSeriesName = New System.Windows.Forms.TextBox
        Me.lblSeriesName = New System.Windows.Forms.Label
        Me.grpbxOnlineLink = New System.Windows.Forms.GroupBox
        Me.itmslctrCurrLinkage = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxCurrLink = New System.Windows.Forms.TextBox
        Me.lblCurrLink = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.tbctrlCitation.SuspendLayout()
        Me.tbpgCitationBasic.SuspendLayout()
        Me.grpbxOtherCitation.SuspendLayout()
        Me.grpbxOriginators.SuspendLayout()
        Me.tbpgCitationLocation.SuspendLayout()
        Me.grpbxPublicationInfo.SuspendLayout()
        Me.grpbxSeriesInfo.SuspendLayout()
        Me.grpbxOnlineLink.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbctrlCitation
        '
        Me.tbctrlCitation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbctrlCitation.Controls.Add(Me.tbpgCitationBasic)
        Me.tbctrlCitation.Controls.Add(Me.tbpgCitationLocation)
        Me.tbctrlCitation.Location = New System.Drawing.Point(8, 8)
        Me.tbctrlCitation.Name = "tbctrlCitation"
        Me.tbctrlCitation.SelectedIndex = 0
        Me.tbctrlCitation.Size = New System.Drawing.Size(506, 324)
        Me.tbctrlCitation.TabIndex = 1
        '
        'tbpgCitationBasic
        '
        Me.tbpgCitationBasic.BackColor = System.Drawing.SystemColors.Control
        Me.tbpgCitationBasic.Controls.Add(Me.cmbxPublicationTime)
        Me.tbpgCitationBasic.Controls.Add(Me.grpbxOtherCitation)
        Me.tbpgCitationBasic.Controls.Add(Me.cmbxPresentationForm)
        Me.tbpgCitationBasic.Controls.Add(Me.lblPresentationForm)
        Me.tbpgCitationBasic.Controls.Add(Me.txtbxEdition)
        Me.tbpgCitationBasic.Controls.Add(Me.lblEdition)
        Me.tbpgCitationBasic.Controls.Add(Me.cmbxPublicationDateOptions)
        Me.tbpgCitationBasic.Controls.Add(Me.lblPublicationDate)
        Me.tbpgCitationBasic.Controls.Add(Me.lblPublicationTime)
        Me.tbpgCitationBasic.Controls.Add(Me.grpbxOriginators)
        Me.tbpgCitationBasic.Controls.Add(Me.txtbxTitle)
        Me.tbpgCitationBasic.Controls.Add(Me.lblTitle)
        Me.tbpgCitationBasic.Location = New System.Drawing.Point(4, 22)
        Me.tbpgCitationBasic.Name = "tbpgCitationBasic"
        Me.tbpgCitationBasic.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgCitationBasic.Size = New System.Drawing.Size(498, 298)
        Me.tbpgCitationBasic.TabIndex = 0
        Me.tbpgCitationBasic.Text = "General"
        '
        'cmbxPublicationTime
        '
        Me.cmbxPublicationTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxPublicationTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbxPublicationTime.FormattingEnabled = True
        Me.cmbxPublicationTime.ItemHeight = 13
        Me.cmbxPublicationTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxPublicationTime.Location = New System.Drawing.Point(115, 118)
        Me.cmbxPublicationTime.Name = "cmbxPublicationTime"
        Me.cmbxPublicationTime.Size = New System.Drawing.Size(377, 21)
        Me.cmbxPublicationTime.TabIndex = 35
        '
        'grpbxOtherCitation
        '
        Me.grpbxOtherCitation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxOtherCitation.Controls.Add(Me.txtbxOtherCitation)
        Me.grpbxOtherCitation.Location = New System.Drawing.Point(9, 201)
        Me.grpbxOtherCitation.Name = "grpbxOtherCitation"
        Me.grpbxOtherCitation.Size = New System.Drawing.Size(483, 94)
        Me.grpbxOtherCitation.TabIndex = 34
        Me.grpbxOtherCitation.TabStop = False
        Me.grpbxOtherCitation.Text = "Other Citation Details"
        '
        'txtbxOtherCitation
        '
        Me.txtbxOtherCitation.AcceptsReturn = True
        Me.txtbxOtherCitation.AcceptsTab = True
        Me.txtbxOtherCitation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxOtherCitation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxOtherCitation.Multiline = True
        Me.txtbxOtherCitation.Name = "txtbxOtherCitation"
        Me.txtbxOtherCitation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxOtherCitation.Size = New System.Drawing.Size(477, 75)
        Me.txtbxOtherCitation.TabIndex = 18
        '
        'cmbxPresentationForm
        '
        Me.cmbxPresentationForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxPresentationForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbxPresentationForm.FormattingEnabled = True
        Me.cmbxPresentationForm.ItemHeight = 13
        Me.cmbxPresentationForm.Items.AddRange(New Object() {"atlas ", "audio ", "diagram ", "document ", "globe ", "map ", "model ", "multimedia presentation ", "profile ", "raster digital data ", "remote-sensing image ", "section ", "spreadsheet ", "tabular digital data ", "vector digital data ", "video ", "view"})
        Me.cmbxPresentationForm.Location = New System.Drawing.Point(115, 175)
        Me.cmbxPresentationForm.Name = "cmbxPresentationForm"
        Me.cmbxPresentationForm.Size = New System.Drawing.Size(377, 21)
        Me.cmbxPresentationForm.TabIndex = 33
        '
        'lblPresentationForm
        '
        Me.lblPresentationForm.Location = New System.Drawing.Point(7, 165)
        Me.lblPresentationForm.Name = "lblPresentationForm"
        Me.lblPresentationForm.Size = New System.Drawing.Size(107, 33)
        Me.lblPresentationForm.TabIndex = 32
        Me.lblPresentationForm.Text = "Geospatial Data Presentation Form:"
        '
        'txtbxEdition
        '
        Me.txtbxEdition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEdition.Location = New System.Drawing.Point(115, 144)
        Me.txtbxEdition.Name = "txtbxEdition"
        Me.txtbxEdition.Size = New System.Drawing.Size(377, 20)
        Me.txtbxEdition.TabIndex = 31
        '
        'lblEdition
        '
        Me.lblEdition.Location = New System.Drawing.Point(60, 147)
        Me.lblEdition.Name = "lblEdition"
        Me.lblEdition.Size = New System.Drawing.Size(60, 19)
        Me.lblEdition.TabIndex = 30
        Me.lblEdition.Text = "Edition:"
        '
        'cmbxPublicationDateOptions
        '
        Me.cmbxPublicationDateOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxPublicationDateOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbxPublicationDateOptions.FormattingEnabled = True
        Me.cmbxPublicationDateOptions.ItemHeight = 13
        Me.cmbxPublicationDateOptions.Items.AddRange(New Object() {"Unknown", "Unpublished Material"})
        Me.cmbxPublicationDateOptions.Location = New System.Drawing.Point(115, 92)
        Me.cmbxPublicationDateOptions.Name = "cmbxPublicationDateOptions"
        Me.cmbxPublicationDateOptions.Size = New System.Drawing.Size(377, 21)
        Me.cmbxPublicationDateOptions.TabIndex = 28
        '
        'lblPublicationDate
        '
        Me.lblPublicationDate.Location = New System.Drawing.Point(15, 94)
        Me.lblPublicationDate.Name = "lblPublicationDate"
        Me.lblPublicationDate.Size = New System.Drawing.Size(109, 19)
        Me.lblPublicationDate.TabIndex = 27
        Me.lblPublicationDate.Text = "Publication Date:"
        '
        'lblPublicationTime
        '
        Me.lblPublicationTime.Location = New System.Drawing.Point(14, 121)
        Me.lblPublicationTime.Name = "lblPublicationTime"
        Me.lblPublicationTime.Size = New System.Drawing.Size(109, 19)
        Me.lblPublicationTime.TabIndex = 24
        Me.lblPublicationTime.Text = "Publication Time:"
        '
        'grpbxOriginators
        '
        Me.grpbxOriginators.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxOriginators.Controls.Add(Me.itmslctrCurrOriginator)
        Me.grpbxOriginators.Controls.Add(Me.txtbxCurrOriginator)
        Me.grpbxOriginators.Controls.Add(Me.lblCurrOriginator)
        Me.grpbxOriginators.Location = New System.Drawing.Point(9, 27)
        Me.grpbxOriginators.Name = "grpbxOriginators"
        Me.grpbxOriginators.Size = New System.Drawing.Size(483, 63)
        Me.grpbxOriginators.TabIndex = 19
        Me.grpbxOriginators.TabStop = False
        Me.grpbxOriginators.Text = "Originators"
        '
        'itmslctrCurrOriginator
        '
        Me.itmslctrCurrOriginator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrCurrOriginator.Location = New System.Drawing.Point(104, 7)
        Me.itmslctrCurrOriginator.Maximum = 1
        Me.itmslctrCurrOriginator.Name = "itmslctrCurrOriginator"
        Me.itmslctrCurrOriginator.Size = New System.Drawing.Size(373, 30)
        Me.itmslctrCurrOriginator.TabIndex = 19
        Me.itmslctrCurrOriginator.Value = 1
        '
        'txtbxCurrOriginator
        '
        Me.txtbxCurrOriginator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxCurrOriginator.Location = New System.Drawing.Point(9, 38)
        Me.txtbxCurrOriginator.Name = "txtbxCurrOriginator"
        Me.txtbxCurrOriginator.Size = New System.Drawing.Size(468, 20)
        Me.txtbxCurrOriginator.TabIndex = 18
        '
        'lblCurrOriginator
        '
        Me.lblCurrOriginator.Location = New System.Drawing.Point(6, 16)
        Me.lblCurrOriginator.Name = "lblCurrOriginator"
        Me.lblCurrOriginator.Size = New System.Drawing.Size(100, 19)
        Me.lblCurrOriginator.TabIndex = 7
        Me.lblCurrOriginator.Text = "Current Originator:"
        '
        'txtbxTitle
        '
        Me.txtbxTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxTitle.Location = New System.Drawing.Point(50, 4)
        Me.txtbxTitle.Name = "txtbxTitle"
        Me.txtbxTitle.Size = New System.Drawing.Size(442, 20)
        Me.txtbxTitle.TabIndex = 17
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(6, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(48, 20)
        Me.lblTitle.TabIndex = 18
        Me.lblTitle.Text = "Title:"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbpgCitationLocation
        '
        Me.tbpgCitationLocation.BackColor = System.Drawing.SystemColors.Control
        Me.tbpgCitationLocation.Controls.Add(Me.btnLargerWork)
        Me.tbpgCitationLocation.Controls.Add(Me.grpbxPublicationInfo)
        Me.tbpgCitationLocation.Controls.Add(Me.grpbxSeriesInfo)
        Me.tbpgCitationLocation.Controls.Add(Me.grpbxOnlineLink)
        Me.tbpgCitationLocation.Location = New System.Drawing.Point(4, 22)
        Me.tbpgCitationLocation.Name = "tbpgCitationLocation"
        Me.tbpgCitationLocation.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgCitationLocation.Size = New System.Drawing.Size(498, 298)
        Me.tbpgCitationLocation.TabIndex = 1
        Me.tbpgCitationLocation.Text = "Publishing Information"
        '
        'btnLargerWork
        '
        Me.btnLargerWork.Location = New System.Drawing.Point(15, 257)
        Me.btnLargerWork.Name = "btnLargerWork"
        Me.btnLargerWork.Size = New System.Drawing.Size(117, 23)
        Me.btnLargerWork.TabIndex = 23
        Me.btnLargerWork.Text = "Larger Work Citation"
        Me.btnLargerWork.UseVisualStyleBackColor = True
        '
        'grpbxPublicationInfo
        '
        Me.grpbxPublicationInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxPublicationInfo.Controls.Add(Me.txtbxPublisher)
        Me.grpbxPublicationInfo.Controls.Add(Me.lblPublisher)
        Me.grpbxPublicationInfo.Controls.Add(Me.txtbxPublicationPlace)
        Me.grpbxPublicationInfo.Controls.Add(Me.lblPublicationPlace)
        Me.grpbxPublicationInfo.Location = New System.Drawing.Point(6, 175)
        Me.grpbxPublicationInfo.Name = "grpbxPublicationInfo"
        Me.grpbxPublicationInfo.Size = New System.Drawing.Size(483, 63)
        Me.grpbxPublicationInfo.TabIndex = 22
        Me.grpbxPublicationInfo.TabStop = False
        Me.grpbxPublicationInfo.Text = "Publication Information"
        '
        'txtbxPublisher
        '
        Me.txtbxPublisher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPublisher.Location = New System.Drawing.Point(111, 37)
        Me.txtbxPublisher.Name = "txtbxPublisher"
        Me.txtbxPublisher.Size = New System.Drawing.Size(366, 20)
        Me.txtbxPublisher.TabIndex = 20
        '
        'lblPublisher
        '
        Me.lblPublisher.Location = New System.Drawing.Point(45, 40)
        Me.lblPublisher.Name = "lblPublisher"
        Me.lblPublisher.Size = New System.Drawing.Size(100, 19)
        Me.lblPublisher.TabIndex = 19
        Me.lblPublisher.Text = "Publisher:"
        '
        'txtbxPublicationPlace
        '
        Me.txtbxPublicationPlace.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPublicationPlace.Location = New System.Drawing.Point(111, 13)
        Me.txtbxPublicationPlace.Name = "txtbxPublicationPlace"
        Me.txtbxPublicationPlace.Size = New System.Drawing.Size(366, 20)
        Me.txtbxPublicationPlace.TabIndex = 18
        '
        'lblPublicationPlace
        '
        Me.lblPublicationPlace.Location = New System.Drawing.Point(6, 16)
        Me.lblPublicationPlace.Name = "lblPublicationPlace"
        Me.lblPublicationPlace.Size = New System.Drawing.Size(100, 19)
        Me.lblPublicationPlace.TabIndex = 7
        Me.lblPublicationPlace.Text = "Publication Place:"
        '
        'grpbxSeriesInfo
        '
        Me.grpbxSeriesInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxSeriesInfo.Controls.Add(Me.txtbxIssueIdent)
        Me.grpbxSeriesInfo.Controls.Add(Me.lblissueIdent)
        Me.grpbxSeriesInfo.Controls.Add(Me.txtbxSeriesName)
        Me.grpbxSeriesInfo.Controls.Add(Me.lblSeriesName)
        Me.grpbxSeriesInfo.Location = New System.Drawing.Point(6, 90)
        Me.grpbxSeriesInfo.Name = "grpbxSeriesInfo"
        Me.grpbxSeriesInfo.Size = New System.Drawing.Size(483, 63)
        Me.grpbxSeriesInfo.TabIndex = 21
        Me.grpbxSeriesInfo.TabStop = False
        Me.grpbxSeriesInfo.Text = "Series Information"
        '
        'txtbxIssueIdent
        '
        Me.txtbxIssueIdent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxIssueIdent.Location = New System.Drawing.Point(111, 37)
        Me.txtbxIssueIdent.Name = "txtbxIssueIdent"
        Me.txtbxIssueIdent.Size = New System.Drawing.Size(366, 20)
        Me.txtbxIssueIdent.TabIndex = 20
        '
        'lblissueIdent
        '
        Me.lblissueIdent.Location = New System.Drawing.Point(6, 40)
        Me.lblissueIdent.Name = "lblissueIdent"
        Me.lblissueIdent.Size = New System.Drawing.Size(120, 19)
        Me.lblissueIdent.TabIndex = 19
        Me.lblissueIdent.Text = "Issue Identification:"
        '
        'txtbxSeriesName
        '
        Me.txtbxSeriesName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSeriesName.Location = New System.Drawing.Point(111, 13)
        Me.txtbxSeriesName.Name = "txtbxSeriesName"
        Me.txtbxSeriesName.Size = New System.Drawing.Size(366, 20)
        Me.txtbxSeriesName.TabIndex = 18
        '
        'lblSeriesName
        '
        Me.lblSeriesName.Location = New System.Drawing.Point(34, 16)
        Me.lblSeriesName.Name = "lblSeriesName"
        Me.lblSeriesName.Size = New System.Drawing.Size(100, 19)
        Me.lblSeriesName.TabIndex = 7
        Me.lblSeriesName.Text = "Series Name:"
        '
        'grpbxOnlineLink
        '
        Me.grpbxOnlineLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxOnlineLink.Controls.Add(Me.itmslctrCurrLinkage)
        Me.grpbxOnlineLink.Controls.Add(Me.txtbxCurrLink)
        Me.grpbxOnlineLink.Controls.Add(Me.lblCurrLink)
        Me.grpbxOnlineLink.Location = New System.Drawing.Point(6, 6)
        Me.grpbxOnlineLink.Name = "grpbxOnlineLink"
        Me.grpbxOnlineLink.Size = New System.Drawing.Size(483, 78)
        Me.grpbxOnlineLink.TabIndex = 20
        Me.grpbxOnlineLink.TabStop = False
        Me.grpbxOnlineLink.Text = "Online Linkages"
        '
        'itmslctrCurrLinkage
        '
        Me.itmslctrCurrLinkage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itmslctrCurrLinkage.Location = New System.Drawing.Point(97, 12)
        Me.itmslctrCurrLinkage.Maximum = 1
        Me.itmslctrCurrLinkage.Name = "itmslctrCurrLinkage"
        Me.itmslctrCurrLinkage.Size = New System.Drawing.Size(380, 30)
        Me.itmslctrCurrLinkage.TabIndex = 19
        Me.itmslctrCurrLinkage.Value = 1
        '
        'txtbxCurrLink
        '
        Me.txtbxCurrLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxCurrLink.Location = New System.Drawing.Point(9, 48)
        Me.txtbxCurrLink.Name = "txtbxCurrLink"
        Me.txtbxCurrLink.Size = New System.Drawing.Size(468, 20)
        Me.txtbxCurrLink.TabIndex = 18
        '
        'lblCurrLink
        '
        Me.lblCurrLink.Location = New System.Drawing.Point(7, 21)
        Me.lblCurrLink.Name = "lblCurrLink"
        Me.lblCurrLink.Size = New System.Drawing.Size(100, 19)
        Me.lblCurrLink.TabIndex = 7
        Me.lblCurrLink.Text = "Current Linkage:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(358, 338)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(439, 338)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmCitation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 365)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tbctrlCitation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(534, 399)
        Me.Name = "frmCitation"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Citation Information"
        Me.tbctrlCitation.ResumeLayout(False)
        Me.tbpgCitationBasic.ResumeLayout(False)
        Me.tbpgCitationBasic.PerformLayout()
        Me.grpbxOtherCitation.ResumeLayout(False)
        Me.grpbxOtherCitation.PerformLayout()
        Me.grpbxOriginators.ResumeLayout(False)
        Me.grpbxOriginators.PerformLayout()
        Me.tbpgCitationLocation.ResumeLayout(False)
        Me.grpbxPublicationInfo.ResumeLayout(False)
        Me.grpbxPublicationInfo.PerformLayout()
        Me.grpbxSeriesInfo.ResumeLayout(False)
        Me.grpbxSeriesInfo.PerformLayout()
        Me.grpbxOnlineLink.ResumeLayout(False)
        Me.grpbxOnlineLink.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbctrlCitation As System.Windows.Forms.TabControl
    Friend WithEvents tbpgCitationBasic As System.Windows.Forms.TabPage
    Friend WithEvents grpbxOtherCitation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxOtherCitation As System.Windows.Forms.TextBox
    Friend WithEvents cmbxPresentationForm As System.Windows.Forms.ComboBox
    Friend WithEvents lblPresentationForm As System.Windows.Forms.Label
    Friend WithEvents txtbxEdition As System.Windows.Forms.TextBox
    Friend WithEvents lblEdition As System.Windows.Forms.Label
    Friend WithEvents cmbxPublicationDateOptions As System.Windows.Forms.ComboBox
    Friend WithEvents lblPublicationDate As System.Windows.Forms.Label
    Friend WithEvents lblPublicationTime As System.Windows.Forms.Label
    Friend WithEvents grpbxOriginators As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrOriginator As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrOriginator As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtbxTitle As System.Windows.Forms.TextBox
    Friend WithEvents tbpgCitationLocation As System.Windows.Forms.TabPage
    Friend WithEvents grpbxPublicationInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxPublisher As System.Windows.Forms.TextBox
    Friend WithEvents lblPublisher As System.Windows.Forms.Label
    Friend WithEvents txtbxPublicationPlace As System.Windows.Forms.TextBox
    Friend WithEvents lblPublicationPlace As System.Windows.Forms.Label
    Friend WithEvents grpbxSeriesInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxIssueIdent As System.Windows.Forms.TextBox
    Friend WithEvents lblissueIdent As System.Windows.Forms.Label
    Friend WithEvents txtbxSeriesName As System.Windows.Forms.TextBox
    Friend WithEvents lblSeriesName As System.Windows.Forms.Label
    Friend WithEvents grpbxOnlineLink As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrLink As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrLink As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnLargerWork As System.Windows.Forms.Button
    Friend WithEvents cmbxPublicationTime As System.Windows.Forms.ComboBox
    Friend WithEvents itmslctrCurrOriginator As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrLinkage As mwOpenMetadataManagerControls.ctrlItemSelector
End Class
