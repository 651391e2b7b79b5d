<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Title_label = New System.Windows.Forms.Label
        Me.Version_label = New System.Windows.Forms.Label
        Me.Copyright_label = New System.Windows.Forms.Label
        Me.OK_button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Title_label
        '
        Me.Title_label.Location = New System.Drawing.Point(12, 15)
        Me.Title_label.Name = "Title_label"
        Me.Title_label.Size = New System.Drawing.Size(296, 16)
        Me.Title_label.TabIndex = 0
        '
        'Version_label
        '
        Me.Version_label.Location = New System.Drawing.Point(12, 40)
        Me.Version_label.Name = "Version_label"
        Me.Version_label.Size = New System.Drawing.Size(296, 16)
        Me.Version_label.TabIndex = 1
        '
        'Copyright_label
        '
        Me.Copyright_label.Location = New System.Drawing.Point(12, 65)
        Me.Copyright_label.Name = "Copyright_label"
        Me.Copyright_label.Size = New System.Drawing.Size(296, 16)
        Me.Copyright_label.TabIndex = 2
        '
        'OK_button
        '
        Me.OK_button.Location = New System.Drawing.Point(233, 92)
        Me.OK_button.Name = "OK_button"
        Me.OK_button.Size = New System.Drawing.Size(75, 23)
        Me.OK_button.TabIndex = 3
        Me.OK_button.Text = "OK"
        Me.OK_button.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AcceptButton = Me.OK_button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 127)
        Me.Controls.Add(Me.Title_label)
        Me.Controls.Add(Me.Version_label)
        Me.Controls.Add(Me.Copyright_label)
        Me.Controls.Add(Me.OK_button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ﾊﾞｰｼﾞｮﾝ情報"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Title_label As System.Windows.Forms.Label
    Friend WithEvents Version_label As System.Windows.Forms.Label
    Friend WithEvents Copyright_label As System.Windows.Forms.Label
    Friend WithEvents OK_button As System.Windows.Forms.Button
End Class
