Partial Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    Friend WithEvents itmslctrCurrExclusionPoly As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrGPoint As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents ctrlslctrCurrDateTime As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents tbctrlKeywords As System.Windows.Forms.TabControl
    Friend WithEvents tbpgTheme As System.Windows.Forms.TabPage
    Friend WithEvents grpbxTheme As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrTheme As System.Windows.Forms.Label
    Friend WithEvents grpbxKeywordsTheme As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrKeywordTheme As System.Windows.Forms.TextBox
    Friend WithEvents itmslctrCurrKeywordTheme As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrTheme As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxThesarusTheme As System.Windows.Forms.TextBox
    Friend WithEvents lblThesarusTheme As System.Windows.Forms.Label
    Friend WithEvents tbpgPlace As System.Windows.Forms.TabPage
    Friend WithEvents grpbxPlace As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrPlace As System.Windows.Forms.Label
    Friend WithEvents grpbxKeywordsPlace As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrKeywordPlace As System.Windows.Forms.TextBox
    Friend WithEvents itmslctrCurrKeywordPlace As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrPlace As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxThesarusPlace As System.Windows.Forms.TextBox
    Friend WithEvents lblThesarusPlace As System.Windows.Forms.Label
    Friend WithEvents tbpgStratum As System.Windows.Forms.TabPage
    Friend WithEvents grpbxStratum As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrStratum As System.Windows.Forms.Label
    Friend WithEvents grpbxKeywordsStratum As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrKeywordStratum As System.Windows.Forms.TextBox
    Friend WithEvents itmslctrCurrKeywordStratum As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrStratum As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxThesarusStratum As System.Windows.Forms.TextBox
    Friend WithEvents lblThesarusStratum As System.Windows.Forms.Label
    Friend WithEvents tbpgTemporal As System.Windows.Forms.TabPage
    Friend WithEvents grpbxTemporal As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrTemporal As System.Windows.Forms.Label
    Friend WithEvents grpbxKeywordsTemporal As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrKeywordTemporal As System.Windows.Forms.TextBox
    Friend WithEvents itmslctrCurrKeywordTemporal As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrTemporal As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxThesarusTemporal As System.Windows.Forms.TextBox
    Friend WithEvents lblThesarusTemporal As System.Windows.Forms.Label
    Friend WithEvents itmslctrCurrDistribution As mwOpenMetadataManagerControls.ctrlItemSelector
End Class
