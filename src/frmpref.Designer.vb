<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmpref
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmpref))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.chksound = New System.Windows.Forms.CheckBox()
        Me.chkflash = New System.Windows.Forms.CheckBox()
        Me.chkshake = New System.Windows.Forms.CheckBox()
        Me.cmbpicktheme = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bttnstop = New System.Windows.Forms.Button()
        Me.bttnplay = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmboshufflesound = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.hbg = New TheHat.ColorPicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtprec = New System.Windows.Forms.TextBox()
        Me.chkmusic = New System.Windows.Forms.CheckBox()
        Me.lblsample = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.fontsztrackbar = New System.Windows.Forms.TrackBar()
        Me.chkdisex = New System.Windows.Forms.CheckBox()
        Me.chkdisinit = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkupdate = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chksavelist = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.fldrdlg = New System.Windows.Forms.FolderBrowserDialog()
        Me.savefldrbttn = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblsaveloc = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkdupe = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.fontsztrackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(411, 402)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'chksound
        '
        Me.chksound.AutoSize = True
        Me.chksound.Location = New System.Drawing.Point(13, 62)
        Me.chksound.Name = "chksound"
        Me.chksound.Size = New System.Drawing.Size(78, 17)
        Me.chksound.TabIndex = 5
        Me.chksound.Text = "Play sound"
        Me.chksound.UseVisualStyleBackColor = True
        '
        'chkflash
        '
        Me.chkflash.AutoSize = True
        Me.chkflash.Location = New System.Drawing.Point(13, 40)
        Me.chkflash.Name = "chkflash"
        Me.chkflash.Size = New System.Drawing.Size(82, 17)
        Me.chkflash.TabIndex = 4
        Me.chkflash.Text = "Flash colors"
        Me.chkflash.UseVisualStyleBackColor = True
        '
        'chkshake
        '
        Me.chkshake.AutoSize = True
        Me.chkshake.Location = New System.Drawing.Point(13, 19)
        Me.chkshake.Name = "chkshake"
        Me.chkshake.Size = New System.Drawing.Size(99, 17)
        Me.chkshake.TabIndex = 3
        Me.chkshake.Text = "Shake window "
        Me.chkshake.UseVisualStyleBackColor = True
        '
        'cmbpicktheme
        '
        Me.cmbpicktheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpicktheme.FormattingEnabled = True
        Me.cmbpicktheme.Items.AddRange(New Object() {"Magic Hat", "Beach Bucket", "Treasure Chest", "Pumpkin"})
        Me.cmbpicktheme.Location = New System.Drawing.Point(19, 36)
        Me.cmbpicktheme.Name = "cmbpicktheme"
        Me.cmbpicktheme.Size = New System.Drawing.Size(134, 21)
        Me.cmbpicktheme.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bttnstop)
        Me.GroupBox1.Controls.Add(Me.bttnplay)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmboshufflesound)
        Me.GroupBox1.Controls.Add(Me.chkflash)
        Me.GroupBox1.Controls.Add(Me.chkshake)
        Me.GroupBox1.Controls.Add(Me.chksound)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(354, 143)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Shuffling:"
        '
        'bttnstop
        '
        Me.bttnstop.AutoSize = True
        Me.bttnstop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bttnstop.FlatAppearance.BorderSize = 0
        Me.bttnstop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bttnstop.Image = CType(resources.GetObject("bttnstop.Image"), System.Drawing.Image)
        Me.bttnstop.Location = New System.Drawing.Point(196, 106)
        Me.bttnstop.Margin = New System.Windows.Forms.Padding(4)
        Me.bttnstop.Name = "bttnstop"
        Me.bttnstop.Size = New System.Drawing.Size(22, 22)
        Me.bttnstop.TabIndex = 11
        Me.bttnstop.UseVisualStyleBackColor = True
        '
        'bttnplay
        '
        Me.bttnplay.AutoSize = True
        Me.bttnplay.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bttnplay.FlatAppearance.BorderSize = 0
        Me.bttnplay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bttnplay.Image = CType(resources.GetObject("bttnplay.Image"), System.Drawing.Image)
        Me.bttnplay.Location = New System.Drawing.Point(168, 106)
        Me.bttnplay.Margin = New System.Windows.Forms.Padding(4)
        Me.bttnplay.Name = "bttnplay"
        Me.bttnplay.Size = New System.Drawing.Size(22, 22)
        Me.bttnplay.TabIndex = 10
        Me.bttnplay.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Select shuffling sound:"
        '
        'cmboshufflesound
        '
        Me.cmboshufflesound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmboshufflesound.FormattingEnabled = True
        Me.cmboshufflesound.Items.AddRange(New Object() {"Tones", "Shaker", "Latin Drums"})
        Me.cmboshufflesound.Location = New System.Drawing.Point(13, 107)
        Me.cmboshufflesound.Name = "cmboshufflesound"
        Me.cmboshufflesound.Size = New System.Drawing.Size(144, 21)
        Me.cmboshufflesound.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.hbg)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtprec)
        Me.GroupBox2.Controls.Add(Me.chkmusic)
        Me.GroupBox2.Controls.Add(Me.lblsample)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.fontsztrackbar)
        Me.GroupBox2.Controls.Add(Me.chkdisex)
        Me.GroupBox2.Controls.Add(Me.chkdisinit)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cmbpicktheme)
        Me.GroupBox2.Location = New System.Drawing.Point(382, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(173, 380)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Drawing names:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 243)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Background color:"
        '
        'hbg
        '
        Me.hbg.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.hbg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hbg.FormattingEnabled = True
        Me.hbg.Location = New System.Drawing.Point(19, 259)
        Me.hbg.Name = "hbg"
        Me.hbg.SelectedItem = Nothing
        Me.hbg.SelectedValue = System.Drawing.Color.White
        Me.hbg.Size = New System.Drawing.Size(138, 21)
        Me.hbg.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 43)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Text to show above container when first name is drawn (i.e. ""The winner is""):"
        '
        'txtprec
        '
        Me.txtprec.Location = New System.Drawing.Point(15, 345)
        Me.txtprec.MaxLength = 50
        Me.txtprec.Name = "txtprec"
        Me.txtprec.Size = New System.Drawing.Size(142, 20)
        Me.txtprec.TabIndex = 14
        '
        'chkmusic
        '
        Me.chkmusic.AutoSize = True
        Me.chkmusic.Location = New System.Drawing.Point(19, 106)
        Me.chkmusic.Name = "chkmusic"
        Me.chkmusic.Size = New System.Drawing.Size(136, 17)
        Me.chkmusic.TabIndex = 13
        Me.chkmusic.Text = "Play background music"
        Me.chkmusic.UseVisualStyleBackColor = True
        '
        'lblsample
        '
        Me.lblsample.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsample.Font = New System.Drawing.Font("ChocolateBox", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsample.Location = New System.Drawing.Point(14, 194)
        Me.lblsample.Name = "lblsample"
        Me.lblsample.Size = New System.Drawing.Size(143, 36)
        Me.lblsample.TabIndex = 12
        Me.lblsample.Text = "Sample"
        Me.lblsample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Font size:"
        '
        'fontsztrackbar
        '
        Me.fontsztrackbar.AutoSize = False
        Me.fontsztrackbar.LargeChange = 1
        Me.fontsztrackbar.Location = New System.Drawing.Point(20, 161)
        Me.fontsztrackbar.Maximum = 23
        Me.fontsztrackbar.Minimum = 13
        Me.fontsztrackbar.Name = "fontsztrackbar"
        Me.fontsztrackbar.Size = New System.Drawing.Size(132, 30)
        Me.fontsztrackbar.TabIndex = 10
        Me.fontsztrackbar.Value = 13
        '
        'chkdisex
        '
        Me.chkdisex.AutoSize = True
        Me.chkdisex.Location = New System.Drawing.Point(19, 85)
        Me.chkdisex.Name = "chkdisex"
        Me.chkdisex.Size = New System.Drawing.Size(135, 17)
        Me.chkdisex.TabIndex = 9
        Me.chkdisex.Text = "Disable extra animation"
        Me.chkdisex.UseVisualStyleBackColor = True
        '
        'chkdisinit
        '
        Me.chkdisinit.AutoSize = True
        Me.chkdisinit.Location = New System.Drawing.Point(19, 63)
        Me.chkdisinit.Name = "chkdisinit"
        Me.chkdisinit.Size = New System.Drawing.Size(135, 17)
        Me.chkdisinit.TabIndex = 8
        Me.chkdisinit.Text = "Disable initial animation"
        Me.chkdisinit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Container:"
        '
        'chkupdate
        '
        Me.chkupdate.Location = New System.Drawing.Point(13, 23)
        Me.chkupdate.Name = "chkupdate"
        Me.chkupdate.Size = New System.Drawing.Size(285, 22)
        Me.chkupdate.TabIndex = 9
        Me.chkupdate.Text = "Automatically check for updates when program starts."
        Me.chkupdate.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(12, 406)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(174, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Check for updates"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chksavelist
        '
        Me.chksavelist.Location = New System.Drawing.Point(13, 47)
        Me.chksavelist.Name = "chksavelist"
        Me.chksavelist.Size = New System.Drawing.Size(325, 24)
        Me.chksavelist.TabIndex = 11
        Me.chksavelist.Text = "Automatically load same list from last time program was closed."
        Me.chksavelist.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chksavelist)
        Me.GroupBox3.Controls.Add(Me.chkupdate)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(354, 82)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Startup:"
        '
        'fldrdlg
        '
        Me.fldrdlg.Description = "Select a folder for saving lists..."
        Me.fldrdlg.RootFolder = System.Environment.SpecialFolder.UserProfile
        '
        'savefldrbttn
        '
        Me.savefldrbttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.savefldrbttn.Location = New System.Drawing.Point(282, 59)
        Me.savefldrbttn.Name = "savefldrbttn"
        Me.savefldrbttn.Size = New System.Drawing.Size(61, 20)
        Me.savefldrbttn.TabIndex = 13
        Me.savefldrbttn.Text = "Select"
        Me.savefldrbttn.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblsaveloc)
        Me.GroupBox4.Controls.Add(Me.savefldrbttn)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 250)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(354, 87)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "List save location:"
        '
        'lblsaveloc
        '
        Me.lblsaveloc.Location = New System.Drawing.Point(12, 24)
        Me.lblsaveloc.Name = "lblsaveloc"
        Me.lblsaveloc.Size = New System.Drawing.Size(326, 32)
        Me.lblsaveloc.TabIndex = 14
        Me.lblsaveloc.Text = "Label5"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkdupe)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 346)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(352, 46)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Duplicate Names:"
        '
        'chkdupe
        '
        Me.chkdupe.AutoSize = True
        Me.chkdupe.Location = New System.Drawing.Point(12, 20)
        Me.chkdupe.Name = "chkdupe"
        Me.chkdupe.Size = New System.Drawing.Size(157, 17)
        Me.chkdupe.TabIndex = 0
        Me.chkdupe.Text = "Allow duplicate names in list"
        Me.chkdupe.UseVisualStyleBackColor = True
        '
        'frmpref
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(569, 439)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmpref"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.fontsztrackbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents chksound As System.Windows.Forms.CheckBox
    Friend WithEvents chkflash As System.Windows.Forms.CheckBox
    Friend WithEvents chkshake As System.Windows.Forms.CheckBox
    Friend WithEvents cmbpicktheme As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkdisinit As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkdisex As System.Windows.Forms.CheckBox
    Friend WithEvents bttnplay As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmboshufflesound As System.Windows.Forms.ComboBox
    Friend WithEvents bttnstop As System.Windows.Forms.Button
    Friend WithEvents chkupdate As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chksavelist As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fontsztrackbar As System.Windows.Forms.TrackBar
    Friend WithEvents lblsample As System.Windows.Forms.Label
    Friend WithEvents chkmusic As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtprec As System.Windows.Forms.TextBox
    Friend WithEvents fldrdlg As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents savefldrbttn As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblsaveloc As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkdupe As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents hbg As TheHat.ColorPicker

End Class
