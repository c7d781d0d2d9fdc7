<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEdit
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
        Me.GridPlayer = New System.Windows.Forms.DataGridView()
        Me.colValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.butOK = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        CType(Me.GridPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridPlayer
        '
        Me.GridPlayer.AllowUserToAddRows = False
        Me.GridPlayer.AllowUserToDeleteRows = False
        Me.GridPlayer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colValue})
        Me.GridPlayer.Location = New System.Drawing.Point(12, 12)
        Me.GridPlayer.Name = "GridPlayer"
        Me.GridPlayer.RowHeadersWidth = 160
        Me.GridPlayer.Size = New System.Drawing.Size(420, 440)
        '
        'colValue
        '
        Me.colValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colValue.HeaderText = "Waarde"
        Me.colValue.Name = "colValue"
        '
        'butOK
        '
        Me.butOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butOK.Location = New System.Drawing.Point(256, 460)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(85, 26)
        Me.butOK.Text = "OK"
        Me.butOK.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Location = New System.Drawing.Point(347, 460)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(85, 26)
        Me.butCancel.Text = "Annuleren"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'frmEdit
        '
        Me.AcceptButton = Me.butOK
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(444, 496)
        Me.Controls.Add(Me.GridPlayer)
        Me.Controls.Add(Me.butOK)
        Me.Controls.Add(Me.butCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wijzigen"
        CType(Me.GridPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridPlayer As System.Windows.Forms.DataGridView
    Friend WithEvents colValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents butOK As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
End Class
