<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CleanUpExtensionsForm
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
        Me.components = New System.ComponentModel.Container()
        Me.AcceptDialogButton = New System.Windows.Forms.Button()
        Me.CancelDialogButton = New System.Windows.Forms.Button()
        Me.ExtensionCheckedListBox = New System.Windows.Forms.CheckedListBox()
        Me.UiUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MatchOperatorComboBox = New System.Windows.Forms.ComboBox()
        Me.MatchOperatorLabel = New System.Windows.Forms.Label()
        Me.FileExtensionsLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'AcceptDialogButton
        '
        Me.AcceptDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AcceptDialogButton.Location = New System.Drawing.Point(226, 137)
        Me.AcceptDialogButton.Name = "AcceptDialogButton"
        Me.AcceptDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.AcceptDialogButton.TabIndex = 2
        Me.AcceptDialogButton.Text = "Ok"
        Me.AcceptDialogButton.UseVisualStyleBackColor = True
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Location = New System.Drawing.Point(307, 137)
        Me.CancelDialogButton.Name = "CancelDialogButton"
        Me.CancelDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelDialogButton.TabIndex = 3
        Me.CancelDialogButton.Text = "Cancel"
        Me.CancelDialogButton.UseVisualStyleBackColor = True
        '
        'ExtensionCheckedListBox
        '
        Me.ExtensionCheckedListBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExtensionCheckedListBox.CheckOnClick = True
        Me.ExtensionCheckedListBox.FormattingEnabled = True
        Me.ExtensionCheckedListBox.Location = New System.Drawing.Point(226, 25)
        Me.ExtensionCheckedListBox.Name = "ExtensionCheckedListBox"
        Me.ExtensionCheckedListBox.Size = New System.Drawing.Size(156, 94)
        Me.ExtensionCheckedListBox.TabIndex = 1
        '
        'UiUpdateTimer
        '
        Me.UiUpdateTimer.Enabled = True
        '
        'MatchOperatorComboBox
        '
        Me.MatchOperatorComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MatchOperatorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MatchOperatorComboBox.FormattingEnabled = True
        Me.MatchOperatorComboBox.Location = New System.Drawing.Point(12, 25)
        Me.MatchOperatorComboBox.Name = "MatchOperatorComboBox"
        Me.MatchOperatorComboBox.Size = New System.Drawing.Size(208, 21)
        Me.MatchOperatorComboBox.TabIndex = 0
        '
        'MatchOperatorLabel
        '
        Me.MatchOperatorLabel.AutoSize = True
        Me.MatchOperatorLabel.Location = New System.Drawing.Point(12, 9)
        Me.MatchOperatorLabel.Name = "MatchOperatorLabel"
        Me.MatchOperatorLabel.Size = New System.Drawing.Size(81, 13)
        Me.MatchOperatorLabel.TabIndex = 4
        Me.MatchOperatorLabel.Text = "Match Operator"
        '
        'FileExtensionsLabel
        '
        Me.FileExtensionsLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileExtensionsLabel.AutoSize = True
        Me.FileExtensionsLabel.Location = New System.Drawing.Point(223, 9)
        Me.FileExtensionsLabel.Name = "FileExtensionsLabel"
        Me.FileExtensionsLabel.Size = New System.Drawing.Size(77, 13)
        Me.FileExtensionsLabel.TabIndex = 5
        Me.FileExtensionsLabel.Text = "File Extensions"
        '
        'CleanUpExtensionsForm
        '
        Me.AcceptButton = Me.AcceptDialogButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelDialogButton
        Me.ClientSize = New System.Drawing.Size(394, 172)
        Me.Controls.Add(Me.FileExtensionsLabel)
        Me.Controls.Add(Me.MatchOperatorLabel)
        Me.Controls.Add(Me.MatchOperatorComboBox)
        Me.Controls.Add(Me.ExtensionCheckedListBox)
        Me.Controls.Add(Me.CancelDialogButton)
        Me.Controls.Add(Me.AcceptDialogButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CleanUpExtensionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Clean up extensions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AcceptDialogButton As System.Windows.Forms.Button
    Friend WithEvents CancelDialogButton As System.Windows.Forms.Button
    Friend WithEvents ExtensionCheckedListBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents UiUpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents MatchOperatorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MatchOperatorLabel As System.Windows.Forms.Label
    Friend WithEvents FileExtensionsLabel As System.Windows.Forms.Label
End Class
