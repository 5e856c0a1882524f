<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocMaps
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLocMaps))
        Me.tbLocCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbLocName = New System.Windows.Forms.TextBox()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.gbNavigation = New System.Windows.Forms.GroupBox()
        Me.btnRight = New System.Windows.Forms.Button()
        Me.btnLeft = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.pnlMap = New System.Windows.Forms.Panel()
        Me.lblLoc = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnNoDice = New System.Windows.Forms.Button()
        Me.gbNavigation.SuspendLayout()
        Me.pnlMap.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbLocCode
        '
        Me.tbLocCode.Location = New System.Drawing.Point(623, 12)
        Me.tbLocCode.Name = "tbLocCode"
        Me.tbLocCode.ReadOnly = True
        Me.tbLocCode.Size = New System.Drawing.Size(101, 20)
        Me.tbLocCode.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(555, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Location:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbLocName
        '
        Me.tbLocName.Location = New System.Drawing.Point(558, 38)
        Me.tbLocName.Name = "tbLocName"
        Me.tbLocName.ReadOnly = True
        Me.tbLocName.Size = New System.Drawing.Size(166, 20)
        Me.tbLocName.TabIndex = 3
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(558, 64)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(29, 23)
        Me.btnPrev.TabIndex = 4
        Me.btnPrev.Text = "<"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(593, 64)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(29, 23)
        Me.btnNext.TabIndex = 5
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'gbNavigation
        '
        Me.gbNavigation.Controls.Add(Me.btnRight)
        Me.gbNavigation.Controls.Add(Me.btnLeft)
        Me.gbNavigation.Controls.Add(Me.btnDown)
        Me.gbNavigation.Controls.Add(Me.btnUp)
        Me.gbNavigation.Location = New System.Drawing.Point(558, 93)
        Me.gbNavigation.Name = "gbNavigation"
        Me.gbNavigation.Size = New System.Drawing.Size(184, 113)
        Me.gbNavigation.TabIndex = 6
        Me.gbNavigation.TabStop = False
        Me.gbNavigation.Text = "Outdoor Map Navigation"
        '
        'btnRight
        '
        Me.btnRight.BackgroundImage = My.Resources.Resources.z_arwRight
        Me.btnRight.Location = New System.Drawing.Point(122, 42)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(48, 40)
        Me.btnRight.TabIndex = 3
        Me.btnRight.UseVisualStyleBackColor = True
        '
        'btnLeft
        '
        Me.btnLeft.BackgroundImage = My.Resources.Resources.z_arwLeft
        Me.btnLeft.Location = New System.Drawing.Point(14, 42)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(48, 40)
        Me.btnLeft.TabIndex = 0
        Me.btnLeft.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.BackgroundImage = My.Resources.Resources.z_arwDown
        Me.btnDown.Location = New System.Drawing.Point(68, 65)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(48, 40)
        Me.btnDown.TabIndex = 2
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'btnUp
        '
        Me.btnUp.BackgroundImage = My.Resources.Resources.z_arwUp
        Me.btnUp.Location = New System.Drawing.Point(68, 19)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(48, 40)
        Me.btnUp.TabIndex = 1
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'pnlMap
        '
        Me.pnlMap.BackgroundImage = CType(resources.GetObject("pnlMap.BackgroundImage"), System.Drawing.Image)
        Me.pnlMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlMap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMap.Controls.Add(Me.lblLoc)
        Me.pnlMap.Location = New System.Drawing.Point(12, 12)
        Me.pnlMap.Name = "pnlMap"
        Me.pnlMap.Size = New System.Drawing.Size(537, 428)
        Me.pnlMap.TabIndex = 0
        '
        'lblLoc
        '
        Me.lblLoc.BackColor = System.Drawing.Color.Transparent
        Me.lblLoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLoc.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoc.ForeColor = System.Drawing.Color.Red
        Me.lblLoc.Location = New System.Drawing.Point(126, 65)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(26, 23)
        Me.lblLoc.TabIndex = 0
        Me.lblLoc.Text = "·"
        Me.lblLoc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(555, 212)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 7
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnNoDice
        '
        Me.btnNoDice.Location = New System.Drawing.Point(636, 212)
        Me.btnNoDice.Name = "btnNoDice"
        Me.btnNoDice.Size = New System.Drawing.Size(75, 23)
        Me.btnNoDice.TabIndex = 8
        Me.btnNoDice.Text = "Canel"
        Me.btnNoDice.UseVisualStyleBackColor = True
        '
        'frmLocMaps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(751, 469)
        Me.Controls.Add(Me.btnNoDice)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.gbNavigation)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.tbLocName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbLocCode)
        Me.Controls.Add(Me.pnlMap)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmLocMaps"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Location Maps"
        Me.gbNavigation.ResumeLayout(False)
        Me.pnlMap.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlMap As System.Windows.Forms.Panel
    Friend WithEvents lblLoc As System.Windows.Forms.Label
    Friend WithEvents tbLocCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbLocName As System.Windows.Forms.TextBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents gbNavigation As System.Windows.Forms.GroupBox
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnNoDice As System.Windows.Forms.Button
End Class
