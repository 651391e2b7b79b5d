<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Set_communication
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
        Me.components = New System.ComponentModel.Container
        Me.Air_list = New System.Windows.Forms.ListBox
        Me.Poll_timer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Air_list
        '
        Me.Air_list.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Air_list.FormattingEnabled = True
        Me.Air_list.HorizontalScrollbar = True
        Me.Air_list.ItemHeight = 12
        Me.Air_list.Name = "Air_list"
        Me.Air_list.TabIndex = 0
        '
        'Poll_timer
        '
        Me.Poll_timer.Enabled = True
        '
        'Set_communication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 320)
        Me.Controls.Add(Me.Air_list)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Set_communication"
        Me.Text = "ｴｱｰﾓﾆﾀ"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Air_list As System.Windows.Forms.ListBox
    Friend WithEvents Poll_timer As System.Windows.Forms.Timer
End Class
