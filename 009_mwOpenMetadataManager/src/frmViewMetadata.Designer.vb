<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewMetadata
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
        Me.lblBoundWest = New System.Windows.Forms.Label
        Me.lblBoundEast = New System.Windows.Forms.Label
        Me.lblBoundSouth = New System.Windows.Forms.Label
        Me.lblBoundNorth = New System.Windows.Forms.Label
        Me.panelBoundingBox = New System.Windows.Forms.Panel
        Me.XMLBrowser = New System.Windows.Forms.WebBrowser
        Me.txtMain = New System.Windows.Forms.RichTextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenXMLMetadataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenGISMetadataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AsRawTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AsXMLTreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AsBoundingBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AsStylesheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FGDCDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FGDCClassicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FGDCFAQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FGDCESRIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FGDCGeographyNetworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.UserdefinedStylesheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WordWrapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.panelBoundingBox.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBoundWest
        '
        Me.lblBoundWest.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBoundWest.AutoSize = True
        Me.lblBoundWest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoundWest.Location = New System.Drawing.Point(12, 301)
        Me.lblBoundWest.Name = "lblBoundWest"
        Me.lblBoundWest.Size = New System.Drawing.Size(50, 20)
        Me.lblBoundWest.TabIndex = 1
        Me.lblBoundWest.Text = "West"
        '
        'lblBoundEast
        '
        Me.lblBoundEast.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblBoundEast.AutoSize = True
        Me.lblBoundEast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoundEast.Location = New System.Drawing.Point(619, 301)
        Me.lblBoundEast.Name = "lblBoundEast"
        Me.lblBoundEast.Size = New System.Drawing.Size(46, 20)
        Me.lblBoundEast.TabIndex = 2
        Me.lblBoundEast.Text = "East"
        '
        'lblBoundSouth
        '
        Me.lblBoundSouth.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblBoundSouth.AutoSize = True
        Me.lblBoundSouth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoundSouth.Location = New System.Drawing.Point(306, 606)
        Me.lblBoundSouth.Name = "lblBoundSouth"
        Me.lblBoundSouth.Size = New System.Drawing.Size(57, 20)
        Me.lblBoundSouth.TabIndex = 3
        Me.lblBoundSouth.Text = "South"
        '
        'lblBoundNorth
        '
        Me.lblBoundNorth.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblBoundNorth.AutoSize = True
        Me.lblBoundNorth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoundNorth.Location = New System.Drawing.Point(306, 9)
        Me.lblBoundNorth.Name = "lblBoundNorth"
        Me.lblBoundNorth.Size = New System.Drawing.Size(53, 20)
        Me.lblBoundNorth.TabIndex = 0
        Me.lblBoundNorth.Text = "North"
        '
        'panelBoundingBox
        '
        Me.panelBoundingBox.Controls.Add(Me.lblBoundSouth)
        Me.panelBoundingBox.Controls.Add(Me.lblBoundEast)
        Me.panelBoundingBox.Controls.Add(Me.lblBoundWest)
        Me.panelBoundingBox.Controls.Add(Me.lblBoundNorth)
        Me.panelBoundingBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelBoundingBox.Location = New System.Drawing.Point(0, 24)
        Me.panelBoundingBox.Name = "panelBoundingBox"
        Me.panelBoundingBox.Size = New System.Drawing.Size(683, 629)
        Me.panelBoundingBox.TabIndex = 9
        Me.panelBoundingBox.Visible = False
        '
        'XMLBrowser
        '
        Me.XMLBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XMLBrowser.Location = New System.Drawing.Point(0, 24)
        Me.XMLBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.XMLBrowser.Name = "XMLBrowser"
        Me.XMLBrowser.Size = New System.Drawing.Size(683, 629)
        Me.XMLBrowser.TabIndex = 8
        Me.XMLBrowser.Visible = False
        '
        'txtMain
        '
        Me.txtMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMain.Location = New System.Drawing.Point(0, 24)
        Me.txtMain.Name = "txtMain"
        Me.txtMain.ReadOnly = True
        Me.txtMain.Size = New System.Drawing.Size(683, 629)
        Me.txtMain.TabIndex = 7
        Me.txtMain.Text = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.FormatToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(683, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenXMLMetadataToolStripMenuItem, Me.OpenGISMetadataToolStripMenuItem, Me.ToolStripSeparator1, Me.PageSetupToolStripMenuItem, Me.PrintPageToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenXMLMetadataToolStripMenuItem
        '
        Me.OpenXMLMetadataToolStripMenuItem.Name = "OpenXMLMetadataToolStripMenuItem"
        Me.OpenXMLMetadataToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OpenXMLMetadataToolStripMenuItem.Text = "Open XML Metadata"
        '
        'OpenGISMetadataToolStripMenuItem
        '
        Me.OpenGISMetadataToolStripMenuItem.Name = "OpenGISMetadataToolStripMenuItem"
        Me.OpenGISMetadataToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OpenGISMetadataToolStripMenuItem.Text = "Open GIS Metadata"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.PageSetupToolStripMenuItem.Text = "Page Setup"
        '
        'PrintPageToolStripMenuItem
        '
        Me.PrintPageToolStripMenuItem.Name = "PrintPageToolStripMenuItem"
        Me.PrintPageToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.PrintPageToolStripMenuItem.Text = "Print"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AsRawTextToolStripMenuItem, Me.AsXMLTreeToolStripMenuItem, Me.AsBoundingBoxToolStripMenuItem, Me.AsStylesheetToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'AsRawTextToolStripMenuItem
        '
        Me.AsRawTextToolStripMenuItem.Name = "AsRawTextToolStripMenuItem"
        Me.AsRawTextToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AsRawTextToolStripMenuItem.Text = "As Raw Text"
        '
        'AsXMLTreeToolStripMenuItem
        '
        Me.AsXMLTreeToolStripMenuItem.Name = "AsXMLTreeToolStripMenuItem"
        Me.AsXMLTreeToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AsXMLTreeToolStripMenuItem.Text = "As XML Tree"
        '
        'AsBoundingBoxToolStripMenuItem
        '
        Me.AsBoundingBoxToolStripMenuItem.Name = "AsBoundingBoxToolStripMenuItem"
        Me.AsBoundingBoxToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AsBoundingBoxToolStripMenuItem.Text = "As Bounding Box"
        '
        'AsStylesheetToolStripMenuItem
        '
        Me.AsStylesheetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FGDCDefaultToolStripMenuItem, Me.FGDCClassicToolStripMenuItem, Me.FGDCFAQToolStripMenuItem, Me.FGDCESRIToolStripMenuItem, Me.FGDCGeographyNetworkToolStripMenuItem, Me.ToolStripSeparator3, Me.UserdefinedStylesheetToolStripMenuItem})
        Me.AsStylesheetToolStripMenuItem.Name = "AsStylesheetToolStripMenuItem"
        Me.AsStylesheetToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AsStylesheetToolStripMenuItem.Text = "As Stylesheet"
        '
        'FGDCDefaultToolStripMenuItem
        '
        Me.FGDCDefaultToolStripMenuItem.Name = "FGDCDefaultToolStripMenuItem"
        Me.FGDCDefaultToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FGDCDefaultToolStripMenuItem.Text = "FGDC Default"
        '
        'FGDCClassicToolStripMenuItem
        '
        Me.FGDCClassicToolStripMenuItem.Name = "FGDCClassicToolStripMenuItem"
        Me.FGDCClassicToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FGDCClassicToolStripMenuItem.Text = "FGDC Classic"
        '
        'FGDCFAQToolStripMenuItem
        '
        Me.FGDCFAQToolStripMenuItem.Name = "FGDCFAQToolStripMenuItem"
        Me.FGDCFAQToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FGDCFAQToolStripMenuItem.Text = "FGDC FAQ"
        '
        'FGDCESRIToolStripMenuItem
        '
        Me.FGDCESRIToolStripMenuItem.Name = "FGDCESRIToolStripMenuItem"
        Me.FGDCESRIToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FGDCESRIToolStripMenuItem.Text = "FGDC ESRI"
        '
        'FGDCGeographyNetworkToolStripMenuItem
        '
        Me.FGDCGeographyNetworkToolStripMenuItem.Name = "FGDCGeographyNetworkToolStripMenuItem"
        Me.FGDCGeographyNetworkToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FGDCGeographyNetworkToolStripMenuItem.Text = "FGDC Geography Network"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(210, 6)
        '
        'UserdefinedStylesheetToolStripMenuItem
        '
        Me.UserdefinedStylesheetToolStripMenuItem.Name = "UserdefinedStylesheetToolStripMenuItem"
        Me.UserdefinedStylesheetToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.UserdefinedStylesheetToolStripMenuItem.Text = "Import Stylesheet"
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WordWrapToolStripMenuItem, Me.FontToolStripMenuItem, Me.ColorToolStripMenuItem})
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        Me.FormatToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.FormatToolStripMenuItem.Text = "Format"
        '
        'WordWrapToolStripMenuItem
        '
        Me.WordWrapToolStripMenuItem.Checked = True
        Me.WordWrapToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WordWrapToolStripMenuItem.Name = "WordWrapToolStripMenuItem"
        Me.WordWrapToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.WordWrapToolStripMenuItem.Text = "Word Wrap"
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.FontToolStripMenuItem.Text = "Font"
        '
        'ColorToolStripMenuItem
        '
        Me.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem"
        Me.ColorToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ColorToolStripMenuItem.Text = "Color"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'frmViewMetadata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 653)
        Me.Controls.Add(Me.txtMain)
        Me.Controls.Add(Me.panelBoundingBox)
        Me.Controls.Add(Me.XMLBrowser)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "frmViewMetadata"
        Me.ShowIcon = False
        Me.Text = "View Metadata"
        Me.panelBoundingBox.ResumeLayout(False)
        Me.panelBoundingBox.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBoundWest As System.Windows.Forms.Label
    Friend WithEvents lblBoundEast As System.Windows.Forms.Label
    Friend WithEvents lblBoundSouth As System.Windows.Forms.Label
    Friend WithEvents lblBoundNorth As System.Windows.Forms.Label
    Friend WithEvents panelBoundingBox As System.Windows.Forms.Panel
    Friend WithEvents XMLBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents txtMain As System.Windows.Forms.RichTextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenXMLMetadataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenGISMetadataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PageSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsRawTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsXMLTreeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsBoundingBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsStylesheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserdefinedStylesheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordWrapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FGDCDefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FGDCClassicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FGDCFAQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FGDCESRIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FGDCGeographyNetworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
