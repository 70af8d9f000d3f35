<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveToForm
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
        Me.AcceptDialogButton = New System.Windows.Forms.Button()
        Me.CancelDialogButton = New System.Windows.Forms.Button()
        Me.BaseFilenameLabel = New System.Windows.Forms.Label()
        Me.BaseFilenameTextBox = New System.Windows.Forms.TextBox()
        Me.ChangeFolderButton = New System.Windows.Forms.Button()
        Me.DestinationFolderLabel = New System.Windows.Forms.Label()
        Me.DestinationFolderTextBox = New System.Windows.Forms.TextBox()
        Me.NameByHostCheckBox = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'AcceptDialogButton
        '
        Me.AcceptDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AcceptDialogButton.Location = New System.Drawing.Point(176, 97)
        Me.AcceptDialogButton.Name = "AcceptDialogButton"
        Me.AcceptDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.AcceptDialogButton.TabIndex = 3
        Me.AcceptDialogButton.Text = "Ok"
        Me.AcceptDialogButton.UseVisualStyleBackColor = True
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Location = New System.Drawing.Point(257, 97)
        Me.CancelDialogButton.Name = "CancelDialogButton"
        Me.CancelDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelDialogButton.TabIndex = 4
        Me.CancelDialogButton.Text = "Cancel"
        Me.CancelDialogButton.UseVisualStyleBackColor = True
        '
        'BaseFilenameLabel
        '
        Me.BaseFilenameLabel.AutoSize = True
        Me.BaseFilenameLabel.Location = New System.Drawing.Point(9, 9)
        Me.BaseFilenameLabel.Name = "BaseFilenameLabel"
        Me.BaseFilenameLabel.Size = New System.Drawing.Size(76, 13)
        Me.BaseFilenameLabel.TabIndex = 2
        Me.BaseFilenameLabel.Text = "Base Filename"
        '
        'BaseFilenameTextBox
        '
        Me.BaseFilenameTextBox.Location = New System.Drawing.Point(12, 25)
        Me.BaseFilenameTextBox.Name = "BaseFilenameTextBox"
        Me.BaseFilenameTextBox.Size = New System.Drawing.Size(100, 20)
        Me.BaseFilenameTextBox.TabIndex = 0
        Me.BaseFilenameTextBox.Text = "image_"
        '
        'ChangeFolderButton
        '
        Me.ChangeFolderButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChangeFolderButton.Location = New System.Drawing.Point(12, 97)
        Me.ChangeFolderButton.Name = "ChangeFolderButton"
        Me.ChangeFolderButton.Size = New System.Drawing.Size(100, 23)
        Me.ChangeFolderButton.TabIndex = 2
        Me.ChangeFolderButton.Text = "Change Folder"
        Me.ChangeFolderButton.UseVisualStyleBackColor = True
        '
        'DestinationFolderLabel
        '
        Me.DestinationFolderLabel.AutoSize = True
        Me.DestinationFolderLabel.Location = New System.Drawing.Point(118, 9)
        Me.DestinationFolderLabel.Name = "DestinationFolderLabel"
        Me.DestinationFolderLabel.Size = New System.Drawing.Size(89, 13)
        Me.DestinationFolderLabel.TabIndex = 6
        Me.DestinationFolderLabel.Text = "Destination folder"
        '
        'DestinationFolderTextBox
        '
        Me.DestinationFolderTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DestinationFolderTextBox.Location = New System.Drawing.Point(121, 25)
        Me.DestinationFolderTextBox.Name = "DestinationFolderTextBox"
        Me.DestinationFolderTextBox.ReadOnly = True
        Me.DestinationFolderTextBox.Size = New System.Drawing.Size(211, 20)
        Me.DestinationFolderTextBox.TabIndex = 0
        Me.DestinationFolderTextBox.TabStop = False
        '
        'NameByHostCheckBox
        '
        Me.NameByHostCheckBox.AutoSize = True
        Me.NameByHostCheckBox.Checked = True
        Me.NameByHostCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NameByHostCheckBox.Location = New System.Drawing.Point(12, 51)
        Me.NameByHostCheckBox.Name = "NameByHostCheckBox"
        Me.NameByHostCheckBox.Size = New System.Drawing.Size(91, 17)
        Me.NameByHostCheckBox.TabIndex = 1
        Me.NameByHostCheckBox.Text = "Name by host"
        Me.NameByHostCheckBox.UseVisualStyleBackColor = True
        '
        'SaveToForm
        '
        Me.AcceptButton = Me.AcceptDialogButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelDialogButton
        Me.ClientSize = New System.Drawing.Size(344, 132)
        Me.Controls.Add(Me.NameByHostCheckBox)
        Me.Controls.Add(Me.DestinationFolderTextBox)
        Me.Controls.Add(Me.DestinationFolderLabel)
        Me.Controls.Add(Me.ChangeFolderButton)
        Me.Controls.Add(Me.BaseFilenameTextBox)
        Me.Controls.Add(Me.BaseFilenameLabel)
        Me.Controls.Add(Me.CancelDialogButton)
        Me.Controls.Add(Me.AcceptDialogButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "SaveToForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Save to"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AcceptDialogButton As System.Windows.Forms.Button
    Friend WithEvents CancelDialogButton As System.Windows.Forms.Button
    Friend WithEvents BaseFilenameLabel As System.Windows.Forms.Label
    Friend WithEvents BaseFilenameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ChangeFolderButton As System.Windows.Forms.Button
    Friend WithEvents DestinationFolderLabel As System.Windows.Forms.Label
    Friend WithEvents DestinationFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameByHostCheckBox As System.Windows.Forms.CheckBox
End Class
