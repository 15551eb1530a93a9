Partial Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    Friend WithEvents itmslctrCurrDistDateTime As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrOrder As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrGraphic As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrCrossRef As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrAccuracyAssessment As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrHorizAccuracyAssessment As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrVertAccuracyAssessment As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrLineageSource As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrLineageMultDateTime As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrProcessStep As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrProducedCitationAbbrev As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrUsedCitationAbbrev As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrTerm As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrPlanar As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrDepthSysCurrResolution As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrAltitudeSysCurrResolution As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrDetailedDescription As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrAttribute As mwOpenMetadataManagerControls.ctrlItemSelector
End Class
