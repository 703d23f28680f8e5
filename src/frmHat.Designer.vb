<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHat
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
        Me.lblwinner = New System.Windows.Forms.Label()
        Me.lblname = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblwinner
        '
        Me.lblwinner.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblwinner.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwinner.Location = New System.Drawing.Point(0, 0)
        Me.lblwinner.Name = "lblwinner"
        Me.lblwinner.Size = New System.Drawing.Size(384, 60)
        Me.lblwinner.TabIndex = 0
        Me.lblwinner.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblname
        '
        Me.lblname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblname.Location = New System.Drawing.Point(0, 60)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(384, 201)
        Me.lblname.TabIndex = 1
        Me.lblname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmHat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(384, 261)
        Me.Controls.Add(Me.lblname)
        Me.Controls.Add(Me.lblwinner)
        Me.Name = "frmHat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "The Hat"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblwinner As System.Windows.Forms.Label
    Friend WithEvents lblname As System.Windows.Forms.Label
End Class
