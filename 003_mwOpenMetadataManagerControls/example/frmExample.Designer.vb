<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExample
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
        Me.itmslctrExample = New mwOpenMetadataManagerControls.ctrlItemSelector()
        Me.lblEvent = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'itmslctrExample
        '
        Me.itmslctrExample.Location = New System.Drawing.Point(12, 12)
        Me.itmslctrExample.Maximum = 3
        Me.itmslctrExample.Name = "itmslctrExample"
        Me.itmslctrExample.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrExample.TabIndex = 0
        '
        'lblEvent
        '
        Me.lblEvent.Location = New System.Drawing.Point(12, 52)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(226, 18)
        Me.lblEvent.TabIndex = 1
        Me.lblEvent.Text = "(no event yet)"
        '
        'frmExample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 80)
        Me.Controls.Add(Me.lblEvent)
        Me.Controls.Add(Me.itmslctrExample)
        Me.Name = "frmExample"
        Me.Text = "Item selector"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmslctrExample As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents lblEvent As System.Windows.Forms.Label

End Class
