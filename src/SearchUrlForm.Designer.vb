<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchUrlForm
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
        Me.CancelDialogButton = New System.Windows.Forms.Button()
        Me.AcceptDialogButton = New System.Windows.Forms.Button()
        Me.UrlLabel = New System.Windows.Forms.Label()
        Me.HostDepthLabel = New System.Windows.Forms.Label()
        Me.UrlComboBox = New System.Windows.Forms.ComboBox()
        Me.HostDepthNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ClearPreviousResultsCheckBox = New System.Windows.Forms.CheckBox()
        Me.ClearHistoryButton = New System.Windows.Forms.Button()
        Me.SingleDocumentModeCheckBox = New System.Windows.Forms.CheckBox()
        CType(Me.HostDepthNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Location = New System.Drawing.Point(257, 117)
        Me.CancelDialogButton.Name = "CancelDialogButton"
        Me.CancelDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelDialogButton.TabIndex = 4
        Me.CancelDialogButton.Text = "Cancel"
        Me.CancelDialogButton.UseVisualStyleBackColor = True
        '
        'AcceptDialogButton
        '
        Me.AcceptDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AcceptDialogButton.Location = New System.Drawing.Point(176, 117)
        Me.AcceptDialogButton.Name = "AcceptDialogButton"
        Me.AcceptDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.AcceptDialogButton.TabIndex = 3
        Me.AcceptDialogButton.Text = "Ok"
        Me.AcceptDialogButton.UseVisualStyleBackColor = True
        '
        'UrlLabel
        '
        Me.UrlLabel.AutoSize = True
        Me.UrlLabel.Location = New System.Drawing.Point(9, 9)
        Me.UrlLabel.Name = "UrlLabel"
        Me.UrlLabel.Size = New System.Drawing.Size(29, 13)
        Me.UrlLabel.TabIndex = 2
        Me.UrlLabel.Text = "URL"
        '
        'HostDepthLabel
        '
        Me.HostDepthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HostDepthLabel.AutoSize = True
        Me.HostDepthLabel.Location = New System.Drawing.Point(269, 9)
        Me.HostDepthLabel.Name = "HostDepthLabel"
        Me.HostDepthLabel.Size = New System.Drawing.Size(61, 13)
        Me.HostDepthLabel.TabIndex = 3
        Me.HostDepthLabel.Text = "Host Depth"
        '
        'UrlComboBox
        '
        Me.UrlComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UrlComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.UrlComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UrlComboBox.FormattingEnabled = True
        Me.UrlComboBox.Location = New System.Drawing.Point(12, 24)
        Me.UrlComboBox.Name = "UrlComboBox"
        Me.UrlComboBox.Size = New System.Drawing.Size(254, 21)
        Me.UrlComboBox.TabIndex = 0
        '
        'HostDepthNumericUpDown
        '
        Me.HostDepthNumericUpDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HostDepthNumericUpDown.Location = New System.Drawing.Point(272, 25)
        Me.HostDepthNumericUpDown.Name = "HostDepthNumericUpDown"
        Me.HostDepthNumericUpDown.Size = New System.Drawing.Size(60, 20)
        Me.HostDepthNumericUpDown.TabIndex = 1
        '
        'ClearPreviousResultsCheckBox
        '
        Me.ClearPreviousResultsCheckBox.AutoSize = True
        Me.ClearPreviousResultsCheckBox.Checked = True
        Me.ClearPreviousResultsCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ClearPreviousResultsCheckBox.Location = New System.Drawing.Point(12, 51)
        Me.ClearPreviousResultsCheckBox.Name = "ClearPreviousResultsCheckBox"
        Me.ClearPreviousResultsCheckBox.Size = New System.Drawing.Size(161, 17)
        Me.ClearPreviousResultsCheckBox.TabIndex = 2
        Me.ClearPreviousResultsCheckBox.Text = "Clear previous search results"
        Me.ClearPreviousResultsCheckBox.UseVisualStyleBackColor = True
        '
        'ClearHistoryButton
        '
        Me.ClearHistoryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearHistoryButton.Location = New System.Drawing.Point(12, 117)
        Me.ClearHistoryButton.Name = "ClearHistoryButton"
        Me.ClearHistoryButton.Size = New System.Drawing.Size(100, 23)
        Me.ClearHistoryButton.TabIndex = 5
        Me.ClearHistoryButton.Text = "Clear History"
        Me.ClearHistoryButton.UseVisualStyleBackColor = True
        '
        'SingleDocumentModeCheckBox
        '
        Me.SingleDocumentModeCheckBox.AutoSize = True
        Me.SingleDocumentModeCheckBox.Location = New System.Drawing.Point(12, 74)
        Me.SingleDocumentModeCheckBox.Name = "SingleDocumentModeCheckBox"
        Me.SingleDocumentModeCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.SingleDocumentModeCheckBox.TabIndex = 6
        Me.SingleDocumentModeCheckBox.Text = "Single document mode"
        Me.SingleDocumentModeCheckBox.UseVisualStyleBackColor = True
        '
        'SearchUrlForm
        '
        Me.AcceptButton = Me.AcceptDialogButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelDialogButton
        Me.ClientSize = New System.Drawing.Size(344, 152)
        Me.Controls.Add(Me.SingleDocumentModeCheckBox)
        Me.Controls.Add(Me.ClearHistoryButton)
        Me.Controls.Add(Me.ClearPreviousResultsCheckBox)
        Me.Controls.Add(Me.HostDepthNumericUpDown)
        Me.Controls.Add(Me.UrlComboBox)
        Me.Controls.Add(Me.HostDepthLabel)
        Me.Controls.Add(Me.UrlLabel)
        Me.Controls.Add(Me.AcceptDialogButton)
        Me.Controls.Add(Me.CancelDialogButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "SearchUrlForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search URL"
        CType(Me.HostDepthNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelDialogButton As System.Windows.Forms.Button
    Friend WithEvents AcceptDialogButton As System.Windows.Forms.Button
    Friend WithEvents UrlLabel As System.Windows.Forms.Label
    Friend WithEvents HostDepthLabel As System.Windows.Forms.Label
    Friend WithEvents UrlComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents HostDepthNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ClearPreviousResultsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ClearHistoryButton As System.Windows.Forms.Button
    Friend WithEvents SingleDocumentModeCheckBox As System.Windows.Forms.CheckBox
End Class
