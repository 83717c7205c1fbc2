<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLinkView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLinkView))
        Me.btnBack = New System.Windows.Forms.Button()
        Me.dgvLinks = New System.Windows.Forms.DataGridView()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.btnSortSN = New System.Windows.Forms.Button()
        Me.lblLinkType = New System.Windows.Forms.Label()
        Me.btnSortLV = New System.Windows.Forms.Button()
        Me.btnScroll = New System.Windows.Forms.Button()
        CType(Me.dgvLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(1387, 617)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(100, 35)
        Me.btnBack.TabIndex = 3
        Me.btnBack.Text = "BACK"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'dgvLinks
        '
        Me.dgvLinks.AllowUserToDeleteRows = False
        Me.dgvLinks.AllowUserToResizeColumns = False
        Me.dgvLinks.AllowUserToResizeRows = False
        Me.dgvLinks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLinks.Location = New System.Drawing.Point(75, 90)
        Me.dgvLinks.MultiSelect = False
        Me.dgvLinks.Name = "dgvLinks"
        Me.dgvLinks.ReadOnly = True
        Me.dgvLinks.RowHeadersWidth = 51
        Me.dgvLinks.RowTemplate.Height = 32
        Me.dgvLinks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvLinks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvLinks.Size = New System.Drawing.Size(1450, 480)
        Me.dgvLinks.TabIndex = 4
        Me.dgvLinks.TabStop = False
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblInfo.Location = New System.Drawing.Point(512, 27)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(85, 29)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "lblInfo"
        '
        'btnSortSN
        '
        Me.btnSortSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSortSN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSortSN.Location = New System.Drawing.Point(190, 25)
        Me.btnSortSN.Name = "btnSortSN"
        Me.btnSortSN.Size = New System.Drawing.Size(193, 42)
        Me.btnSortSN.TabIndex = 5
        Me.btnSortSN.Text = "Sort Ascending"
        Me.btnSortSN.UseVisualStyleBackColor = True
        '
        'lblLinkType
        '
        Me.lblLinkType.AutoSize = True
        Me.lblLinkType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinkType.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblLinkType.Location = New System.Drawing.Point(1178, 622)
        Me.lblLinkType.Name = "lblLinkType"
        Me.lblLinkType.Size = New System.Drawing.Size(123, 25)
        Me.lblLinkType.TabIndex = 6
        Me.lblLinkType.Text = "lblLinkType"
        '
        'btnSortLV
        '
        Me.btnSortLV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSortLV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSortLV.Location = New System.Drawing.Point(1370, 27)
        Me.btnSortLV.Name = "btnSortLV"
        Me.btnSortLV.Size = New System.Drawing.Size(145, 42)
        Me.btnSortLV.TabIndex = 18
        Me.btnSortLV.Text = "Sort Recent"
        Me.btnSortLV.UseVisualStyleBackColor = True
        '
        'btnScroll
        '
        Me.btnScroll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScroll.Location = New System.Drawing.Point(221, 622)
        Me.btnScroll.Name = "btnScroll"
        Me.btnScroll.Size = New System.Drawing.Size(100, 35)
        Me.btnScroll.TabIndex = 19
        Me.btnScroll.Text = "Scroll"
        Me.btnScroll.UseVisualStyleBackColor = True
        '
        'frmLinkView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1594, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnScroll)
        Me.Controls.Add(Me.btnSortLV)
        Me.Controls.Add(Me.lblLinkType)
        Me.Controls.Add(Me.btnSortSN)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.dgvLinks)
        Me.Controls.Add(Me.btnBack)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmLinkView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Link View"
        CType(Me.dgvLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnBack As Button
    Friend WithEvents dgvLinks As DataGridView
    Friend WithEvents lblInfo As Label
    Friend WithEvents btnSortSN As Button
    Friend WithEvents lblLinkType As Label
    Friend WithEvents btnSortLV As Button
    Friend WithEvents btnScroll As Button
End Class
