<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoc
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgfrmLoc = New System.Windows.Forms.DataGridView
        Me.frmcol0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frmcol9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.dgfrmLoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgfrmLoc
        '
        Me.dgfrmLoc.AllowUserToAddRows = False
        Me.dgfrmLoc.AllowUserToDeleteRows = False
        Me.dgfrmLoc.AllowUserToResizeColumns = False
        Me.dgfrmLoc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgfrmLoc.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgfrmLoc.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgfrmLoc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgfrmLoc.ColumnHeadersVisible = False
        Me.dgfrmLoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.frmcol0, Me.frmcol1, Me.frmcol2, Me.frmcol3, Me.frmcol4, Me.frmcol5, Me.frmcol6, Me.frmcol7, Me.frmcol8, Me.frmcol9})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgfrmLoc.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgfrmLoc.Location = New System.Drawing.Point(12, 12)
        Me.dgfrmLoc.MultiSelect = False
        Me.dgfrmLoc.Name = "dgfrmLoc"
        Me.dgfrmLoc.ReadOnly = True
        Me.dgfrmLoc.RowHeadersVisible = False
        Me.dgfrmLoc.Size = New System.Drawing.Size(934, 345)
        Me.dgfrmLoc.TabIndex = 0
        '
        'frmcol0
        '
        Me.frmcol0.HeaderText = "0"
        Me.frmcol0.Name = "frmcol0"
        Me.frmcol0.ReadOnly = True
        Me.frmcol0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol1
        '
        Me.frmcol1.HeaderText = "1"
        Me.frmcol1.Name = "frmcol1"
        Me.frmcol1.ReadOnly = True
        Me.frmcol1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol2
        '
        Me.frmcol2.HeaderText = "2"
        Me.frmcol2.Name = "frmcol2"
        Me.frmcol2.ReadOnly = True
        Me.frmcol2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol3
        '
        Me.frmcol3.HeaderText = "3"
        Me.frmcol3.Name = "frmcol3"
        Me.frmcol3.ReadOnly = True
        Me.frmcol3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol4
        '
        Me.frmcol4.HeaderText = "4"
        Me.frmcol4.Name = "frmcol4"
        Me.frmcol4.ReadOnly = True
        Me.frmcol4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol5
        '
        Me.frmcol5.HeaderText = "5"
        Me.frmcol5.Name = "frmcol5"
        Me.frmcol5.ReadOnly = True
        Me.frmcol5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol6
        '
        Me.frmcol6.HeaderText = "6"
        Me.frmcol6.Name = "frmcol6"
        Me.frmcol6.ReadOnly = True
        Me.frmcol6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol7
        '
        Me.frmcol7.HeaderText = "7"
        Me.frmcol7.Name = "frmcol7"
        Me.frmcol7.ReadOnly = True
        Me.frmcol7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol8
        '
        Me.frmcol8.HeaderText = "8"
        Me.frmcol8.Name = "frmcol8"
        Me.frmcol8.ReadOnly = True
        Me.frmcol8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmcol9
        '
        Me.frmcol9.HeaderText = "9"
        Me.frmcol9.Name = "frmcol9"
        Me.frmcol9.ReadOnly = True
        Me.frmcol9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.frmcol9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(871, 363)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmLoc
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(958, 398)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.dgfrmLoc)
        Me.Name = "frmLoc"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Locations"
        CType(Me.dgfrmLoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgfrmLoc As System.Windows.Forms.DataGridView
    Friend WithEvents frmcol0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents frmcol9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
