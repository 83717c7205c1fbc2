<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmStart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.btnCreateDB = New System.Windows.Forms.Button()
        Me.btnVLink = New System.Windows.Forms.Button()
        Me.btnALink = New System.Windows.Forms.Button()
        Me.btnDLink = New System.Windows.Forms.Button()
        Me.btnELink = New System.Windows.Forms.Button()
        Me.lblESC = New System.Windows.Forms.Label()
        Me.btnMLT = New System.Windows.Forms.Button()
        Me.cbType = New System.Windows.Forms.ComboBox()
        Me.lblSiteType = New System.Windows.Forms.Label()
        Me.pbYouTube = New System.Windows.Forms.PictureBox()
        CType(Me.pbYouTube, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCreateDB
        '
        Me.btnCreateDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateDB.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnCreateDB.Location = New System.Drawing.Point(45, 9)
        Me.btnCreateDB.Name = "btnCreateDB"
        Me.btnCreateDB.Size = New System.Drawing.Size(160, 35)
        Me.btnCreateDB.TabIndex = 0
        Me.btnCreateDB.Text = "Create DB"
        Me.btnCreateDB.UseVisualStyleBackColor = True
        '
        'btnVLink
        '
        Me.btnVLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVLink.Location = New System.Drawing.Point(67, 179)
        Me.btnVLink.Name = "btnVLink"
        Me.btnVLink.Size = New System.Drawing.Size(160, 35)
        Me.btnVLink.TabIndex = 1
        Me.btnVLink.Text = "View Links"
        Me.btnVLink.UseVisualStyleBackColor = True
        '
        'btnALink
        '
        Me.btnALink.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnALink.Location = New System.Drawing.Point(495, 179)
        Me.btnALink.Name = "btnALink"
        Me.btnALink.Size = New System.Drawing.Size(160, 35)
        Me.btnALink.TabIndex = 2
        Me.btnALink.Text = "Add Link"
        Me.btnALink.UseVisualStyleBackColor = True
        '
        'btnDLink
        '
        Me.btnDLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDLink.Location = New System.Drawing.Point(287, 248)
        Me.btnDLink.Name = "btnDLink"
        Me.btnDLink.Size = New System.Drawing.Size(160, 35)
        Me.btnDLink.TabIndex = 3
        Me.btnDLink.Text = "Delete Link"
        Me.btnDLink.UseVisualStyleBackColor = True
        '
        'btnELink
        '
        Me.btnELink.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnELink.Location = New System.Drawing.Point(287, 179)
        Me.btnELink.Name = "btnELink"
        Me.btnELink.Size = New System.Drawing.Size(160, 35)
        Me.btnELink.TabIndex = 4
        Me.btnELink.Text = "Edit Link"
        Me.btnELink.UseVisualStyleBackColor = True
        '
        'lblESC
        '
        Me.lblESC.AutoSize = True
        Me.lblESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESC.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblESC.Location = New System.Drawing.Point(471, 253)
        Me.lblESC.Name = "lblESC"
        Me.lblESC.Size = New System.Drawing.Size(184, 25)
        Me.lblESC.TabIndex = 27
        Me.lblESC.Text = "Press ESC to Exit"
        '
        'btnMLT
        '
        Me.btnMLT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMLT.Location = New System.Drawing.Point(45, 248)
        Me.btnMLT.Name = "btnMLT"
        Me.btnMLT.Size = New System.Drawing.Size(215, 35)
        Me.btnMLT.TabIndex = 28
        Me.btnMLT.Text = "Manage Link Type"
        Me.btnMLT.UseVisualStyleBackColor = True
        '
        'cbType
        '
        Me.cbType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbType.FormattingEnabled = True
        Me.cbType.Location = New System.Drawing.Point(45, 105)
        Me.cbType.Name = "cbType"
        Me.cbType.Size = New System.Drawing.Size(250, 33)
        Me.cbType.TabIndex = 29
        Me.cbType.TabStop = False
        Me.cbType.Visible = False
        '
        'lblSiteType
        '
        Me.lblSiteType.AutoSize = True
        Me.lblSiteType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSiteType.Location = New System.Drawing.Point(40, 57)
        Me.lblSiteType.Name = "lblSiteType"
        Me.lblSiteType.Size = New System.Drawing.Size(172, 25)
        Me.lblSiteType.TabIndex = 30
        Me.lblSiteType.Text = "Select Site Type"
        Me.lblSiteType.Visible = False
        '
        'pbYouTube
        '
        Me.pbYouTube.InitialImage = CType(resources.GetObject("pbYouTube.InitialImage"), System.Drawing.Image)
        Me.pbYouTube.Location = New System.Drawing.Point(370, 33)
        Me.pbYouTube.Name = "pbYouTube"
        Me.pbYouTube.Size = New System.Drawing.Size(230, 110)
        Me.pbYouTube.TabIndex = 31
        Me.pbYouTube.TabStop = False
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 316)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbYouTube)
        Me.Controls.Add(Me.lblSiteType)
        Me.Controls.Add(Me.cbType)
        Me.Controls.Add(Me.btnMLT)
        Me.Controls.Add(Me.lblESC)
        Me.Controls.Add(Me.btnELink)
        Me.Controls.Add(Me.btnDLink)
        Me.Controls.Add(Me.btnALink)
        Me.Controls.Add(Me.btnVLink)
        Me.Controls.Add(Me.btnCreateDB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Best Links"
        CType(Me.pbYouTube, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnCreateDB As Button
    Friend WithEvents btnVLink As Button
    Friend WithEvents btnALink As Button
    Friend WithEvents btnDLink As Button
    Friend WithEvents btnELink As Button
    Friend WithEvents lblESC As Label
    Friend WithEvents btnMLT As Button
    Friend WithEvents cbType As ComboBox
    Friend WithEvents lblSiteType As Label
    Friend WithEvents pbYouTube As PictureBox
End Class
