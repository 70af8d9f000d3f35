<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Me.TitlePictureBox = New System.Windows.Forms.PictureBox()
        Me.AboutLabel = New System.Windows.Forms.Label()
        Me.SourceForgeLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.VersionLabel = New System.Windows.Forms.Label()
        CType(Me.TitlePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AcceptDialogButton
        '
        Me.AcceptDialogButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AcceptDialogButton.Location = New System.Drawing.Point(307, 187)
        Me.AcceptDialogButton.Name = "AcceptDialogButton"
        Me.AcceptDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.AcceptDialogButton.TabIndex = 0
        Me.AcceptDialogButton.Text = "Ok"
        Me.AcceptDialogButton.UseVisualStyleBackColor = True
        '
        'TitlePictureBox
        '
        Me.TitlePictureBox.BackColor = System.Drawing.Color.White
        Me.TitlePictureBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitlePictureBox.Location = New System.Drawing.Point(0, 0)
        Me.TitlePictureBox.Name = "TitlePictureBox"
        Me.TitlePictureBox.Size = New System.Drawing.Size(394, 70)
        Me.TitlePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.TitlePictureBox.TabIndex = 1
        Me.TitlePictureBox.TabStop = False
        '
        'AboutLabel
        '
        Me.AboutLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AboutLabel.Location = New System.Drawing.Point(12, 86)
        Me.AboutLabel.Name = "AboutLabel"
        Me.AboutLabel.Size = New System.Drawing.Size(244, 80)
        Me.AboutLabel.TabIndex = 2
        Me.AboutLabel.Text = "[APP_NAME]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Copyright [YEAR] Jan Novak" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Licen" & _
            "sed under GPL v3"
        '
        'SourceForgeLinkLabel
        '
        Me.SourceForgeLinkLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SourceForgeLinkLabel.AutoSize = True
        Me.SourceForgeLinkLabel.Location = New System.Drawing.Point(12, 192)
        Me.SourceForgeLinkLabel.Name = "SourceForgeLinkLabel"
        Me.SourceForgeLinkLabel.Size = New System.Drawing.Size(125, 13)
        Me.SourceForgeLinkLabel.TabIndex = 3
        Me.SourceForgeLinkLabel.TabStop = True
        Me.SourceForgeLinkLabel.Text = "Visit on SourceForge.Net"
        '
        'VersionLabel
        '
        Me.VersionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VersionLabel.Location = New System.Drawing.Point(262, 86)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(120, 80)
        Me.VersionLabel.TabIndex = 4
        Me.VersionLabel.Text = "Version [VERSION]"
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'AboutForm
        '
        Me.AcceptButton = Me.AcceptDialogButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 222)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.SourceForgeLinkLabel)
        Me.Controls.Add(Me.AboutLabel)
        Me.Controls.Add(Me.TitlePictureBox)
        Me.Controls.Add(Me.AcceptDialogButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "AboutForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AboutForm"
        CType(Me.TitlePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AcceptDialogButton As System.Windows.Forms.Button
    Friend WithEvents TitlePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents AboutLabel As System.Windows.Forms.Label
    Friend WithEvents SourceForgeLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
End Class
