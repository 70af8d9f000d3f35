<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CleanUpHostsForm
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
        Me.MatchOperatorLabel = New System.Windows.Forms.Label()
        Me.MatchOperatorComboBox = New System.Windows.Forms.ComboBox()
        Me.AcceptDialogButton = New System.Windows.Forms.Button()
        Me.UiUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HostsLabel = New System.Windows.Forms.Label()
        Me.HostCheckedListBox = New System.Windows.Forms.CheckedListBox()
        Me.CancelDialogButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'MatchOperatorLabel
        '
        Me.MatchOperatorLabel.AutoSize = True
        Me.MatchOperatorLabel.Location = New System.Drawing.Point(12, 9)
        Me.MatchOperatorLabel.Name = "MatchOperatorLabel"
        Me.MatchOperatorLabel.Size = New System.Drawing.Size(81, 13)
        Me.MatchOperatorLabel.TabIndex = 10
        Me.MatchOperatorLabel.Text = "Match Operator"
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
        Me.MatchOperatorComboBox.TabIndex = 6
        '
        'AcceptDialogButton
        '
        Me.AcceptDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AcceptDialogButton.Location = New System.Drawing.Point(226, 137)
        Me.AcceptDialogButton.Name = "AcceptDialogButton"
        Me.AcceptDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.AcceptDialogButton.TabIndex = 8
        Me.AcceptDialogButton.Text = "Ok"
        Me.AcceptDialogButton.UseVisualStyleBackColor = True
        '
        'UiUpdateTimer
        '
        Me.UiUpdateTimer.Enabled = True
        '
        'HostsLabel
        '
        Me.HostsLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HostsLabel.AutoSize = True
        Me.HostsLabel.Location = New System.Drawing.Point(223, 9)
        Me.HostsLabel.Name = "HostsLabel"
        Me.HostsLabel.Size = New System.Drawing.Size(34, 13)
        Me.HostsLabel.TabIndex = 11
        Me.HostsLabel.Text = "Hosts"
        '
        'HostCheckedListBox
        '
        Me.HostCheckedListBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HostCheckedListBox.CheckOnClick = True
        Me.HostCheckedListBox.FormattingEnabled = True
        Me.HostCheckedListBox.Location = New System.Drawing.Point(226, 25)
        Me.HostCheckedListBox.Name = "HostCheckedListBox"
        Me.HostCheckedListBox.Size = New System.Drawing.Size(156, 94)
        Me.HostCheckedListBox.TabIndex = 7
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Location = New System.Drawing.Point(307, 137)
        Me.CancelDialogButton.Name = "CancelDialogButton"
        Me.CancelDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelDialogButton.TabIndex = 9
        Me.CancelDialogButton.Text = "Cancel"
        Me.CancelDialogButton.UseVisualStyleBackColor = True
        '
        'CleanUpHostsForm
        '
        Me.AcceptButton = Me.AcceptDialogButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelDialogButton
        Me.ClientSize = New System.Drawing.Size(394, 172)
        Me.Controls.Add(Me.MatchOperatorLabel)
        Me.Controls.Add(Me.MatchOperatorComboBox)
        Me.Controls.Add(Me.AcceptDialogButton)
        Me.Controls.Add(Me.HostsLabel)
        Me.Controls.Add(Me.HostCheckedListBox)
        Me.Controls.Add(Me.CancelDialogButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CleanUpHostsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Clean up hosts"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MatchOperatorLabel As System.Windows.Forms.Label
    Friend WithEvents MatchOperatorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AcceptDialogButton As System.Windows.Forms.Button
    Friend WithEvents UiUpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents HostsLabel As System.Windows.Forms.Label
    Friend WithEvents HostCheckedListBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents CancelDialogButton As System.Windows.Forms.Button
End Class
