<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmanagelists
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmanagelists))
        Me.lblist = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbedit = New System.Windows.Forms.ToolStripButton()
        Me.tsbdel = New System.Windows.Forms.ToolStripButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.tsbexport = New System.Windows.Forms.ToolStripButton()
        Me.tsbimport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblist
        '
        Me.lblist.FormattingEnabled = True
        Me.lblist.Location = New System.Drawing.Point(6, 33)
        Me.lblist.Name = "lblist"
        Me.lblist.Size = New System.Drawing.Size(227, 238)
        Me.lblist.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbedit, Me.tsbdel, Me.ToolStripSeparator1, Me.tsbexport, Me.tsbimport})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(239, 31)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbedit
        '
        Me.tsbedit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbedit.Image = CType(resources.GetObject("tsbedit.Image"), System.Drawing.Image)
        Me.tsbedit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbedit.Name = "tsbedit"
        Me.tsbedit.Size = New System.Drawing.Size(28, 28)
        Me.tsbedit.Text = "ToolStripButton1"
        Me.tsbedit.ToolTipText = "Rename selected list"
        '
        'tsbdel
        '
        Me.tsbdel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbdel.Image = CType(resources.GetObject("tsbdel.Image"), System.Drawing.Image)
        Me.tsbdel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbdel.Name = "tsbdel"
        Me.tsbdel.Size = New System.Drawing.Size(28, 28)
        Me.tsbdel.Text = "ToolStripDropDownButton2"
        Me.tsbdel.ToolTipText = "Delete selected list"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(157, 278)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 25)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'sfd
        '
        Me.sfd.FileName = "hatlists.zip"
        Me.sfd.Filter = "Zip Files|*.zip"
        '
        'ofd
        '
        Me.ofd.FileName = "hatlists.zip"
        Me.ofd.Filter = "Zip Files|*.zip"
        '
        'tsbexport
        '
        Me.tsbexport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbexport.Image = CType(resources.GetObject("tsbexport.Image"), System.Drawing.Image)
        Me.tsbexport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbexport.Name = "tsbexport"
        Me.tsbexport.Size = New System.Drawing.Size(28, 28)
        Me.tsbexport.Text = "Export all lists for use on another computer"
        '
        'tsbimport
        '
        Me.tsbimport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbimport.Image = CType(resources.GetObject("tsbimport.Image"), System.Drawing.Image)
        Me.tsbimport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbimport.Name = "tsbimport"
        Me.tsbimport.Size = New System.Drawing.Size(28, 28)
        Me.tsbimport.Text = "Import lists from another computer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'frmmanagelists
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(239, 309)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lblist)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmmanagelists"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manage saved lists..."
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblist As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbedit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbdel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tsbexport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbimport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
