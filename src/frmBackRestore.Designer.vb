<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackRestore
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.butBackupGamedata = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.labInfo = New System.Windows.Forms.Label()
        Me.txtLicPassphrase = New System.Windows.Forms.TextBox()
        Me.labLicense = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.butBackupGamedata)
        Me.GroupBox1.Controls.Add(Me.butCancel)
        Me.GroupBox1.Controls.Add(Me.labInfo)
        Me.GroupBox1.Controls.Add(Me.txtLicPassphrase)
        Me.GroupBox1.Controls.Add(Me.labLicense)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 199)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Backup wedstrijd gegevens"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(70, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'butBackupGamedata
        '
        Me.butBackupGamedata.Enabled = False
        Me.butBackupGamedata.Image = My.Resources.Resources.world_add
        Me.butBackupGamedata.Location = New System.Drawing.Point(298, 158)
        Me.butBackupGamedata.Name = "butBackupGamedata"
        Me.butBackupGamedata.Size = New System.Drawing.Size(139, 32)
        Me.butBackupGamedata.TabIndex = 19
        Me.butBackupGamedata.Text = "Backup gegevens"
        Me.butBackupGamedata.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.butBackupGamedata.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Image = My.Resources.Resources.cancel
        Me.butCancel.Location = New System.Drawing.Point(443, 158)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(87, 32)
        Me.butCancel.TabIndex = 18
        Me.butCancel.Text = "Sluiten"
        Me.butCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'labInfo
        '
        Me.labInfo.AutoSize = True
        Me.labInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo.Location = New System.Drawing.Point(81, 36)
        Me.labInfo.Name = "labInfo"
        Me.labInfo.Size = New System.Drawing.Size(277, 54)
        Me.labInfo.TabIndex = 8
        Me.labInfo.Text = "Druk op Backup. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "De wedstrijd data zal worden opgeslagen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hiervoor is een internet verbinding vereist"
        '
        'txtLicPassphrase
        '
        Me.txtLicPassphrase.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicPassphrase.Location = New System.Drawing.Point(288, 114)
        Me.txtLicPassphrase.Name = "txtLicPassphrase"
        Me.txtLicPassphrase.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLicPassphrase.ReadOnly = True
        Me.txtLicPassphrase.Size = New System.Drawing.Size(240, 29)
        Me.txtLicPassphrase.TabIndex = 1
        '
        'labLicense
        '
        Me.labLicense.AutoSize = True
        Me.labLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLicense.Location = New System.Drawing.Point(150, 119)
        Me.labLicense.Name = "labLicense"
        Me.labLicense.Size = New System.Drawing.Size(135, 20)
        Me.labLicense.TabIndex = 6
        Me.labLicense.Text = "Secretariaat code"
        '
        'txtStatus
        '
        Me.txtStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(11, 227)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStatus.Size = New System.Drawing.Size(540, 238)
        Me.txtStatus.TabIndex = 16
        Me.txtStatus.TabStop = False
        Me.txtStatus.Text = "Status"
        '
        'frmBackRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 480)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmBackRestore"
        Me.Text = "Backup - Tijdens de wedstrijd"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents butBackupGamedata As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents labInfo As System.Windows.Forms.Label
    Friend WithEvents txtLicPassphrase As System.Windows.Forms.TextBox
    Friend WithEvents labLicense As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
End Class
