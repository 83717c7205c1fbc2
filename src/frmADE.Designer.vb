<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmADE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmADE))
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblSiteName = New System.Windows.Forms.Label()
        Me.lblLinkAddress = New System.Windows.Forms.Label()
        Me.tbSiteName = New System.Windows.Forms.TextBox()
        Me.tbUrl = New System.Windows.Forms.TextBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblSiteType = New System.Windows.Forms.Label()
        Me.cbType = New System.Windows.Forms.ComboBox()
        Me.btnMin = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(975, 206)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(166, 35)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Save New Link"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(141, 206)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(111, 35)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblSiteName
        '
        Me.lblSiteName.AutoSize = True
        Me.lblSiteName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSiteName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSiteName.Location = New System.Drawing.Point(23, 44)
        Me.lblSiteName.Name = "lblSiteName"
        Me.lblSiteName.Size = New System.Drawing.Size(112, 25)
        Me.lblSiteName.TabIndex = 3
        Me.lblSiteName.Text = "Site Name"
        '
        'lblLinkAddress
        '
        Me.lblLinkAddress.AutoSize = True
        Me.lblLinkAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinkAddress.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblLinkAddress.Location = New System.Drawing.Point(82, 129)
        Me.lblLinkAddress.Name = "lblLinkAddress"
        Me.lblLinkAddress.Size = New System.Drawing.Size(53, 25)
        Me.lblLinkAddress.TabIndex = 4
        Me.lblLinkAddress.Text = "URL"
        '
        'tbSiteName
        '
        Me.tbSiteName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbSiteName.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSiteName.Location = New System.Drawing.Point(141, 38)
        Me.tbSiteName.MaxLength = 27
        Me.tbSiteName.Name = "tbSiteName"
        Me.tbSiteName.Size = New System.Drawing.Size(392, 34)
        Me.tbSiteName.TabIndex = 0
        '
        'tbUrl
        '
        Me.tbUrl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbUrl.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUrl.Location = New System.Drawing.Point(141, 123)
        Me.tbUrl.MaxLength = 0
        Me.tbUrl.Name = "tbUrl"
        Me.tbUrl.Size = New System.Drawing.Size(1000, 34)
        Me.tbUrl.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(753, 206)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(166, 35)
        Me.btnDelete.TabIndex = 7
        Me.btnDelete.Text = "Delete Site"
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Visible = False
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(544, 206)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(166, 35)
        Me.btnUpdate.TabIndex = 8
        Me.btnUpdate.Text = "Update Site"
        Me.btnUpdate.UseVisualStyleBackColor = True
        Me.btnUpdate.Visible = False
        '
        'lblSiteType
        '
        Me.lblSiteType.AutoSize = True
        Me.lblSiteType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSiteType.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSiteType.Location = New System.Drawing.Point(575, 44)
        Me.lblSiteType.Name = "lblSiteType"
        Me.lblSiteType.Size = New System.Drawing.Size(172, 25)
        Me.lblSiteType.TabIndex = 32
        Me.lblSiteType.Text = "Select Site Type"
        '
        'cbType
        '
        Me.cbType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbType.FormattingEnabled = True
        Me.cbType.Location = New System.Drawing.Point(764, 41)
        Me.cbType.MaxLength = 18
        Me.cbType.Name = "cbType"
        Me.cbType.Size = New System.Drawing.Size(281, 33)
        Me.cbType.TabIndex = 1
        '
        'btnMin
        '
        Me.btnMin.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMin.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnMin.Location = New System.Drawing.Point(1077, 41)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(101, 35)
        Me.btnMin.TabIndex = 103
        Me.btnMin.Text = "Minimize"
        Me.btnMin.UseVisualStyleBackColor = False
        '
        'frmADE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1190, 278)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnMin)
        Me.Controls.Add(Me.lblSiteType)
        Me.Controls.Add(Me.cbType)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.tbUrl)
        Me.Controls.Add(Me.tbSiteName)
        Me.Controls.Add(Me.lblLinkAddress)
        Me.Controls.Add(Me.lblSiteName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdd)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmADE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Delete Edit Links"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAdd As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblSiteName As Label
    Friend WithEvents lblLinkAddress As Label
    Friend WithEvents tbSiteName As TextBox
    Friend WithEvents tbUrl As TextBox
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnUpdate As Button
    Friend WithEvents lblSiteType As Label
    Friend WithEvents cbType As ComboBox
    Friend WithEvents btnMin As Button
End Class
