<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayKwH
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
        Me.lstDispValues = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lstDispValues
        '
        Me.lstDispValues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDispValues.FormattingEnabled = True
        Me.lstDispValues.Location = New System.Drawing.Point(0, 0)
        Me.lstDispValues.Name = "lstDispValues"
        Me.lstDispValues.Size = New System.Drawing.Size(234, 151)
        Me.lstDispValues.TabIndex = 0
        '
        'frmDisplayKwH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 151)
        Me.Controls.Add(Me.lstDispValues)
        Me.Name = "frmDisplayKwH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Default KwH"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstDispValues As System.Windows.Forms.ListBox

End Class
