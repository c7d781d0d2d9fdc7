<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.labDescription = New System.Windows.Forms.Label()
        Me.labVersion = New System.Windows.Forms.Label()
        Me.labCopyright = New System.Windows.Forms.Label()
        Me.butLicense = New System.Windows.Forms.Button()
        Me.butOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'labDescription
        '
        Me.labDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.labDescription.Location = New System.Drawing.Point(12, 12)
        Me.labDescription.Name = "labDescription"
        Me.labDescription.Size = New System.Drawing.Size(360, 24)
        '
        'labVersion
        '
        Me.labVersion.Location = New System.Drawing.Point(12, 44)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(360, 20)
        '
        'labCopyright
        '
        Me.labCopyright.Location = New System.Drawing.Point(12, 68)
        Me.labCopyright.Name = "labCopyright"
        Me.labCopyright.Size = New System.Drawing.Size(360, 20)
        '
        'butLicense
        '
        Me.butLicense.Location = New System.Drawing.Point(12, 100)
        Me.butLicense.Name = "butLicense"
        Me.butLicense.Size = New System.Drawing.Size(120, 26)
        Me.butLicense.Text = "Licentie"
        Me.butLicense.UseVisualStyleBackColor = True
        '
        'butOK
        '
        Me.butOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butOK.Location = New System.Drawing.Point(287, 100)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(85, 26)
        Me.butOK.Text = "OK"
        Me.butOK.UseVisualStyleBackColor = True
        '
        'frmAbout
        '
        Me.AcceptButton = Me.butOK
        Me.ClientSize = New System.Drawing.Size(384, 138)
        Me.Controls.Add(Me.labDescription)
        Me.Controls.Add(Me.labVersion)
        Me.Controls.Add(Me.labCopyright)
        Me.Controls.Add(Me.butLicense)
        Me.Controls.Add(Me.butOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents labDescription As System.Windows.Forms.Label
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents labCopyright As System.Windows.Forms.Label
    Friend WithEvents butLicense As System.Windows.Forms.Button
    Friend WithEvents butOK As System.Windows.Forms.Button
End Class
