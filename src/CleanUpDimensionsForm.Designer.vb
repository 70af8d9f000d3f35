<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CleanUpDimensionsForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AcceptDialogButton = New System.Windows.Forms.Button()
        Me.CancelDialogButton = New System.Windows.Forms.Button()
        Me.WidthTextBox = New System.Windows.Forms.TextBox()
        Me.HeightTextBox = New System.Windows.Forms.TextBox()
        Me.MatchOperatorComboBox = New System.Windows.Forms.ComboBox()
        Me.MatchOperatorLabel = New System.Windows.Forms.Label()
        Me.widthLabel = New System.Windows.Forms.Label()
        Me.HeightLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'AcceptDialogButton
        '
        Me.AcceptDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AcceptDialogButton.Location = New System.Drawing.Point(226, 77)
        Me.AcceptDialogButton.Name = "AcceptDialogButton"
        Me.AcceptDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.AcceptDialogButton.TabIndex = 0
        Me.AcceptDialogButton.Text = "Ok"
        Me.AcceptDialogButton.UseVisualStyleBackColor = True
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Location = New System.Drawing.Point(307, 77)
        Me.CancelDialogButton.Name = "CancelDialogButton"
        Me.CancelDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelDialogButton.TabIndex = 1
        Me.CancelDialogButton.Text = "Cancel"
        Me.CancelDialogButton.UseVisualStyleBackColor = True
        '
        'WidthTextBox
        '
        Me.WidthTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WidthTextBox.Location = New System.Drawing.Point(259, 26)
        Me.WidthTextBox.Name = "WidthTextBox"
        Me.WidthTextBox.Size = New System.Drawing.Size(60, 20)
        Me.WidthTextBox.TabIndex = 2
        Me.WidthTextBox.Text = "120"
        Me.WidthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HeightTextBox
        '
        Me.HeightTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeightTextBox.Location = New System.Drawing.Point(325, 25)
        Me.HeightTextBox.Name = "HeightTextBox"
        Me.HeightTextBox.Size = New System.Drawing.Size(60, 20)
        Me.HeightTextBox.TabIndex = 3
        Me.HeightTextBox.Text = "120"
        Me.HeightTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MatchOperatorComboBox
        '
        Me.MatchOperatorComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MatchOperatorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MatchOperatorComboBox.FormattingEnabled = True
        Me.MatchOperatorComboBox.Location = New System.Drawing.Point(15, 25)
        Me.MatchOperatorComboBox.Name = "MatchOperatorComboBox"
        Me.MatchOperatorComboBox.Size = New System.Drawing.Size(238, 21)
        Me.MatchOperatorComboBox.TabIndex = 6
        '
        'MatchOperatorLabel
        '
        Me.MatchOperatorLabel.AutoSize = True
        Me.MatchOperatorLabel.Location = New System.Drawing.Point(12, 9)
        Me.MatchOperatorLabel.Name = "MatchOperatorLabel"
        Me.MatchOperatorLabel.Size = New System.Drawing.Size(81, 13)
        Me.MatchOperatorLabel.TabIndex = 7
        Me.MatchOperatorLabel.Text = "Match Operator"
        '
        'widthLabel
        '
        Me.widthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.widthLabel.Location = New System.Drawing.Point(256, 9)
        Me.widthLabel.Name = "widthLabel"
        Me.widthLabel.Size = New System.Drawing.Size(63, 14)
        Me.widthLabel.TabIndex = 8
        Me.widthLabel.Text = "W"
        Me.widthLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'HeightLabel
        '
        Me.HeightLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeightLabel.Location = New System.Drawing.Point(322, 9)
        Me.HeightLabel.Name = "HeightLabel"
        Me.HeightLabel.Size = New System.Drawing.Size(63, 14)
        Me.HeightLabel.TabIndex = 9
        Me.HeightLabel.Text = "H"
        Me.HeightLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CleanUpDimensionsForm
        '
        Me.AcceptButton = Me.AcceptDialogButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelDialogButton
        Me.ClientSize = New System.Drawing.Size(394, 112)
        Me.Controls.Add(Me.HeightLabel)
        Me.Controls.Add(Me.widthLabel)
        Me.Controls.Add(Me.MatchOperatorLabel)
        Me.Controls.Add(Me.MatchOperatorComboBox)
        Me.Controls.Add(Me.HeightTextBox)
        Me.Controls.Add(Me.WidthTextBox)
        Me.Controls.Add(Me.CancelDialogButton)
        Me.Controls.Add(Me.AcceptDialogButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CleanUpDimensionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Clean up dimensions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AcceptDialogButton As System.Windows.Forms.Button
    Friend WithEvents CancelDialogButton As System.Windows.Forms.Button
    Friend WithEvents WidthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HeightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MatchOperatorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MatchOperatorLabel As System.Windows.Forms.Label
    Friend WithEvents widthLabel As System.Windows.Forms.Label
    Friend WithEvents HeightLabel As System.Windows.Forms.Label

End Class
