' Stand-in for SensorInterfaceLibrary's connection dialog: its port box and Connect button.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnectionInterface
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_port = New System.Windows.Forms.TextBox
        Me.btn_connect = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Port:"
        '
        'txt_port
        '
        Me.txt_port.Location = New System.Drawing.Point(47, 12)
        Me.txt_port.Name = "txt_port"
        Me.txt_port.Size = New System.Drawing.Size(220, 20)
        Me.txt_port.TabIndex = 1
        '
        'btn_connect
        '
        Me.btn_connect.Location = New System.Drawing.Point(273, 10)
        Me.btn_connect.Name = "btn_connect"
        Me.btn_connect.Size = New System.Drawing.Size(75, 23)
        Me.btn_connect.TabIndex = 2
        Me.btn_connect.Text = "Connect"
        Me.btn_connect.UseVisualStyleBackColor = True
        '
        'ConnectionInterface
        '
        Me.AcceptButton = Me.btn_connect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 45)
        Me.Controls.Add(Me.btn_connect)
        Me.Controls.Add(Me.txt_port)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ConnectionInterface"
        Me.Text = "Connect to a Sensor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_port As System.Windows.Forms.TextBox
    Friend WithEvents btn_connect As System.Windows.Forms.Button
End Class
