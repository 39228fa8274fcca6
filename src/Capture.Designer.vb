<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Capture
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Capture))
        Me.TextBoxPQAInput = New System.Windows.Forms.TextBox()
        Me.LabelCopyRight = New System.Windows.Forms.Label()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineTutorialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentCellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBoxDisablePQA = New System.Windows.Forms.PictureBox()
        Me.PictureBoxEnablePQA = New System.Windows.Forms.PictureBox()
        Me.GroupBox = New System.Windows.Forms.GroupBox()
        Me.MenuStrip.SuspendLayout()
        CType(Me.PictureBoxDisablePQA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEnablePQA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxPQAInput
        '
        Me.TextBoxPQAInput.AcceptsReturn = True
        Me.TextBoxPQAInput.AcceptsTab = True
        Me.TextBoxPQAInput.Location = New System.Drawing.Point(12, 37)
        Me.TextBoxPQAInput.Multiline = True
        Me.TextBoxPQAInput.Name = "TextBoxPQAInput"
        Me.TextBoxPQAInput.Size = New System.Drawing.Size(195, 195)
        Me.TextBoxPQAInput.TabIndex = 0
        Me.TextBoxPQAInput.TabStop = False
        '
        'LabelCopyRight
        '
        Me.LabelCopyRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyRight.Location = New System.Drawing.Point(0, 235)
        Me.LabelCopyRight.Name = "LabelCopyRight"
        Me.LabelCopyRight.Size = New System.Drawing.Size(345, 23)
        Me.LabelCopyRight.TabIndex = 0
        Me.LabelCopyRight.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem, Me.CurrentCellToolStripMenuItem})
        Me.MenuStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip.Size = New System.Drawing.Size(345, 24)
        Me.MenuStrip.TabIndex = 2
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ResetToolStripMenuItem.Text = "Reset"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlineTutorialToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'OnlineTutorialToolStripMenuItem
        '
        Me.OnlineTutorialToolStripMenuItem.Name = "OnlineTutorialToolStripMenuItem"
        Me.OnlineTutorialToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.OnlineTutorialToolStripMenuItem.Text = "Online Tutorial"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(150, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'CurrentCellToolStripMenuItem
        '
        Me.CurrentCellToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentCellToolStripMenuItem.Name = "CurrentCellToolStripMenuItem"
        Me.CurrentCellToolStripMenuItem.Size = New System.Drawing.Size(12, 20)
        '
        'PictureBoxDisablePQA
        '
        Me.PictureBoxDisablePQA.Image = My.Resources.Resources.disablepqa
        Me.PictureBoxDisablePQA.Location = New System.Drawing.Point(16, 111)
        Me.PictureBoxDisablePQA.Name = "PictureBoxDisablePQA"
        Me.PictureBoxDisablePQA.Size = New System.Drawing.Size(93, 78)
        Me.PictureBoxDisablePQA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDisablePQA.TabIndex = 13
        Me.PictureBoxDisablePQA.TabStop = False
        '
        'PictureBoxEnablePQA
        '
        Me.PictureBoxEnablePQA.Image = My.Resources.Resources.enablepqa1
        Me.PictureBoxEnablePQA.Location = New System.Drawing.Point(16, 19)
        Me.PictureBoxEnablePQA.Name = "PictureBoxEnablePQA"
        Me.PictureBoxEnablePQA.Size = New System.Drawing.Size(88, 77)
        Me.PictureBoxEnablePQA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEnablePQA.TabIndex = 12
        Me.PictureBoxEnablePQA.TabStop = False
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.PictureBoxDisablePQA)
        Me.GroupBox.Controls.Add(Me.PictureBoxEnablePQA)
        Me.GroupBox.Location = New System.Drawing.Point(216, 37)
        Me.GroupBox.Name = "GroupBox"
        Me.GroupBox.Size = New System.Drawing.Size(120, 195)
        Me.GroupBox.TabIndex = 14
        Me.GroupBox.TabStop = False
        Me.GroupBox.Text = "PQA Options"
        '
        'Capture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 258)
        Me.Controls.Add(Me.GroupBox)
        Me.Controls.Add(Me.LabelCopyRight)
        Me.Controls.Add(Me.TextBoxPQAInput)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Capture"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PQA Capture Add-In for Microsoft Excel"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.PictureBoxDisablePQA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEnablePQA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox.ResumeLayout(False)
        Me.GroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxPQAInput As System.Windows.Forms.TextBox
    Friend WithEvents LabelCopyRight As System.Windows.Forms.Label
    Friend WithEvents PictureBoxEnablePQA As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDisablePQA As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineTutorialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentCellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox

End Class
