<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopy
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbFrom = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbTo = New System.Windows.Forms.ComboBox()
        Me.cbStats = New System.Windows.Forms.CheckBox()
        Me.cbSkills = New System.Windows.Forms.CheckBox()
        Me.cbResist = New System.Windows.Forms.CheckBox()
        Me.cbWeapons = New System.Windows.Forms.CheckBox()
        Me.cbArmor = New System.Windows.Forms.CheckBox()
        Me.cbAccs = New System.Windows.Forms.CheckBox()
        Me.cbMisc = New System.Windows.Forms.CheckBox()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tbStatus = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbFrom)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(149, 70)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "From"
        '
        'cbFrom
        '
        Me.cbFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFrom.FormattingEnabled = True
        Me.cbFrom.Location = New System.Drawing.Point(6, 19)
        Me.cbFrom.Name = "cbFrom"
        Me.cbFrom.Size = New System.Drawing.Size(137, 21)
        Me.cbFrom.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbTo)
        Me.GroupBox2.Location = New System.Drawing.Point(167, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(149, 70)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "To"
        '
        'cbTo
        '
        Me.cbTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTo.FormattingEnabled = True
        Me.cbTo.Location = New System.Drawing.Point(6, 19)
        Me.cbTo.Name = "cbTo"
        Me.cbTo.Size = New System.Drawing.Size(137, 21)
        Me.cbTo.TabIndex = 0
        '
        'cbStats
        '
        Me.cbStats.Checked = True
        Me.cbStats.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbStats.Location = New System.Drawing.Point(12, 88)
        Me.cbStats.Name = "cbStats"
        Me.cbStats.Size = New System.Drawing.Size(149, 24)
        Me.cbStats.TabIndex = 2
        Me.cbStats.Text = "Stats (might, etc)"
        Me.cbStats.UseVisualStyleBackColor = True
        '
        'cbSkills
        '
        Me.cbSkills.Checked = True
        Me.cbSkills.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSkills.Location = New System.Drawing.Point(12, 118)
        Me.cbSkills.Name = "cbSkills"
        Me.cbSkills.Size = New System.Drawing.Size(149, 24)
        Me.cbSkills.TabIndex = 3
        Me.cbSkills.Text = "Skills (thievery, etc)"
        Me.cbSkills.UseVisualStyleBackColor = True
        '
        'cbResist
        '
        Me.cbResist.Checked = True
        Me.cbResist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbResist.Location = New System.Drawing.Point(12, 148)
        Me.cbResist.Name = "cbResist"
        Me.cbResist.Size = New System.Drawing.Size(149, 24)
        Me.cbResist.TabIndex = 4
        Me.cbResist.Text = "Resist (fire, etc)"
        Me.cbResist.UseVisualStyleBackColor = True
        '
        'cbWeapons
        '
        Me.cbWeapons.Checked = True
        Me.cbWeapons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWeapons.Location = New System.Drawing.Point(12, 178)
        Me.cbWeapons.Name = "cbWeapons"
        Me.cbWeapons.Size = New System.Drawing.Size(149, 24)
        Me.cbWeapons.TabIndex = 5
        Me.cbWeapons.Text = "Weapons"
        Me.cbWeapons.UseVisualStyleBackColor = True
        '
        'cbArmor
        '
        Me.cbArmor.Checked = True
        Me.cbArmor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbArmor.Location = New System.Drawing.Point(167, 88)
        Me.cbArmor.Name = "cbArmor"
        Me.cbArmor.Size = New System.Drawing.Size(149, 24)
        Me.cbArmor.TabIndex = 6
        Me.cbArmor.Text = "Armor"
        Me.cbArmor.UseVisualStyleBackColor = True
        '
        'cbAccs
        '
        Me.cbAccs.Checked = True
        Me.cbAccs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAccs.Location = New System.Drawing.Point(167, 118)
        Me.cbAccs.Name = "cbAccs"
        Me.cbAccs.Size = New System.Drawing.Size(149, 24)
        Me.cbAccs.TabIndex = 7
        Me.cbAccs.Text = "Accessories"
        Me.cbAccs.UseVisualStyleBackColor = True
        '
        'cbMisc
        '
        Me.cbMisc.Checked = True
        Me.cbMisc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMisc.Location = New System.Drawing.Point(167, 148)
        Me.cbMisc.Name = "cbMisc"
        Me.cbMisc.Size = New System.Drawing.Size(149, 24)
        Me.cbMisc.TabIndex = 8
        Me.cbMisc.Text = "Misc"
        Me.cbMisc.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(167, 179)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(53, 23)
        Me.btnCopy.TabIndex = 9
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(226, 179)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(53, 23)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'tbStatus
        '
        Me.tbStatus.Location = New System.Drawing.Point(12, 208)
        Me.tbStatus.Name = "tbStatus"
        Me.tbStatus.ReadOnly = True
        Me.tbStatus.Size = New System.Drawing.Size(304, 20)
        Me.tbStatus.TabIndex = 11
        '
        'frmCopy
        '
        Me.AcceptButton = Me.btnCopy
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(324, 235)
        Me.Controls.Add(Me.tbStatus)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.cbMisc)
        Me.Controls.Add(Me.cbAccs)
        Me.Controls.Add(Me.cbArmor)
        Me.Controls.Add(Me.cbWeapons)
        Me.Controls.Add(Me.cbResist)
        Me.Controls.Add(Me.cbSkills)
        Me.Controls.Add(Me.cbStats)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCopy"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Character Copy"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbFrom As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbTo As System.Windows.Forms.ComboBox
    Friend WithEvents cbStats As System.Windows.Forms.CheckBox
    Friend WithEvents cbSkills As System.Windows.Forms.CheckBox
    Friend WithEvents cbResist As System.Windows.Forms.CheckBox
    Friend WithEvents cbWeapons As System.Windows.Forms.CheckBox
    Friend WithEvents cbArmor As System.Windows.Forms.CheckBox
    Friend WithEvents cbAccs As System.Windows.Forms.CheckBox
    Friend WithEvents cbMisc As System.Windows.Forms.CheckBox
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tbStatus As System.Windows.Forms.TextBox
End Class
