<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageSearchResultControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ResultFlowLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'ResultFlowLayoutPanel
        '
        Me.ResultFlowLayoutPanel.AutoScroll = True
        Me.ResultFlowLayoutPanel.BackColor = System.Drawing.SystemColors.Window
        Me.ResultFlowLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultFlowLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.ResultFlowLayoutPanel.Name = "ResultFlowLayoutPanel"
        Me.ResultFlowLayoutPanel.Size = New System.Drawing.Size(624, 396)
        Me.ResultFlowLayoutPanel.TabIndex = 0
        '
        'ImageSearchResultControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ResultFlowLayoutPanel)
        Me.Name = "ImageSearchResultControl"
        Me.Size = New System.Drawing.Size(624, 396)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ResultFlowLayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
