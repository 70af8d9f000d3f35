<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchUrlMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanUpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanUpDimensionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanUpExtensionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanUpHostsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreResultsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmallMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediumMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LargeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OriginalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.UiUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ImageSearchResultControl = New SiteJuicerNET.ImageSearchResultControl()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.EditMenuItem, Me.ViewMenuItem, Me.HelpMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(624, 24)
        Me.MenuStrip.TabIndex = 0
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchUrlMenuItem, Me.ToolStripSeparator1, Me.SaveToMenuItem, Me.ToolStripSeparator2, Me.ExitMenuItem})
        Me.FileMenuItem.Name = "FileMenuItem"
        Me.FileMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileMenuItem.Text = "File"
        '
        'SearchUrlMenuItem
        '
        Me.SearchUrlMenuItem.Name = "SearchUrlMenuItem"
        Me.SearchUrlMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.SearchUrlMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SearchUrlMenuItem.Text = "Search URL..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(160, 6)
        '
        'SaveToMenuItem
        '
        Me.SaveToMenuItem.Name = "SaveToMenuItem"
        Me.SaveToMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveToMenuItem.Text = "Save to..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ExitMenuItem.Text = "Exit"
        '
        'EditMenuItem
        '
        Me.EditMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CleanUpMenuItem, Me.RestoreResultsMenuItem, Me.ToolStripSeparator3, Me.ClearMenuItem})
        Me.EditMenuItem.Name = "EditMenuItem"
        Me.EditMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditMenuItem.Text = "Edit"
        '
        'CleanUpMenuItem
        '
        Me.CleanUpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CleanUpDimensionsMenuItem, Me.CleanUpExtensionsMenuItem, Me.CleanUpHostsMenuItem})
        Me.CleanUpMenuItem.Name = "CleanUpMenuItem"
        Me.CleanUpMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CleanUpMenuItem.Text = "Clean up"
        '
        'CleanUpDimensionsMenuItem
        '
        Me.CleanUpDimensionsMenuItem.Name = "CleanUpDimensionsMenuItem"
        Me.CleanUpDimensionsMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.CleanUpDimensionsMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CleanUpDimensionsMenuItem.Text = "Dimensions"
        Me.CleanUpDimensionsMenuItem.ToolTipText = "Clean up dimensions"
        '
        'CleanUpExtensionsMenuItem
        '
        Me.CleanUpExtensionsMenuItem.Name = "CleanUpExtensionsMenuItem"
        Me.CleanUpExtensionsMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.CleanUpExtensionsMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CleanUpExtensionsMenuItem.Text = "Extensions"
        Me.CleanUpExtensionsMenuItem.ToolTipText = "Clean up extensions"
        '
        'CleanUpHostsMenuItem
        '
        Me.CleanUpHostsMenuItem.Name = "CleanUpHostsMenuItem"
        Me.CleanUpHostsMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.CleanUpHostsMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CleanUpHostsMenuItem.Text = "Hosts"
        Me.CleanUpHostsMenuItem.ToolTipText = "Clean up hosts"
        '
        'RestoreResultsMenuItem
        '
        Me.RestoreResultsMenuItem.Name = "RestoreResultsMenuItem"
        Me.RestoreResultsMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RestoreResultsMenuItem.Text = "Restore results"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(147, 6)
        '
        'ClearMenuItem
        '
        Me.ClearMenuItem.Name = "ClearMenuItem"
        Me.ClearMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ClearMenuItem.Text = "Clear"
        Me.ClearMenuItem.ToolTipText = "Clear search results"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SmallMenuItem, Me.MediumMenuItem, Me.LargeMenuItem, Me.OriginalToolStripMenuItem})
        Me.ViewMenuItem.Name = "ViewMenuItem"
        Me.ViewMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenuItem.Text = "View"
        '
        'SmallMenuItem
        '
        Me.SmallMenuItem.Name = "SmallMenuItem"
        Me.SmallMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.SmallMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SmallMenuItem.Text = "Small"
        '
        'MediumMenuItem
        '
        Me.MediumMenuItem.Checked = True
        Me.MediumMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MediumMenuItem.Name = "MediumMenuItem"
        Me.MediumMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.MediumMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.MediumMenuItem.Text = "Medium"
        '
        'LargeMenuItem
        '
        Me.LargeMenuItem.Name = "LargeMenuItem"
        Me.LargeMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.LargeMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LargeMenuItem.Text = "Large"
        '
        'OriginalToolStripMenuItem
        '
        Me.OriginalToolStripMenuItem.Name = "OriginalToolStripMenuItem"
        Me.OriginalToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D0), System.Windows.Forms.Keys)
        Me.OriginalToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OriginalToolStripMenuItem.Text = "Original"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMenuItem})
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenuItem.Text = "Help"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutMenuItem.Text = "About"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 420)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(624, 22)
        Me.StatusStrip.TabIndex = 1
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.StatusLabel.Text = "Ready"
        '
        'UiUpdateTimer
        '
        Me.UiUpdateTimer.Enabled = True
        '
        'ImageSearchResultControl
        '
        Me.ImageSearchResultControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImageSearchResultControl.Location = New System.Drawing.Point(0, 24)
        Me.ImageSearchResultControl.Name = "ImageSearchResultControl"
        Me.ImageSearchResultControl.Size = New System.Drawing.Size(624, 396)
        Me.ImageSearchResultControl.TabIndex = 2
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 442)
        Me.Controls.Add(Me.ImageSearchResultControl)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SiteJuicer.NET"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchUrlMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageSearchResultControl As SiteJuicerNET.ImageSearchResultControl
    Friend WithEvents UiUpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents CleanUpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanUpDimensionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanUpExtensionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreResultsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SmallMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LargeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OriginalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanUpHostsMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
