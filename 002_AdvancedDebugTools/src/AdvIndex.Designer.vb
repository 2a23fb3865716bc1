<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdvIndex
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
        Me.btn_eeprom = New System.Windows.Forms.Button
        Me.btn_raw = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn_eeprom
        '
        Me.btn_eeprom.Location = New System.Drawing.Point(12, 12)
        Me.btn_eeprom.Name = "btn_eeprom"
        Me.btn_eeprom.Size = New System.Drawing.Size(160, 28)
        Me.btn_eeprom.TabIndex = 0
        Me.btn_eeprom.Text = "EEPROM Manager"
        Me.btn_eeprom.UseVisualStyleBackColor = True
        '
        'btn_raw
        '
        Me.btn_raw.Location = New System.Drawing.Point(12, 46)
        Me.btn_raw.Name = "btn_raw"
        Me.btn_raw.Size = New System.Drawing.Size(160, 28)
        Me.btn_raw.TabIndex = 1
        Me.btn_raw.Text = "Raw Read/Write"
        Me.btn_raw.UseVisualStyleBackColor = True
        '
        'AdvIndex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(184, 86)
        Me.Controls.Add(Me.btn_raw)
        Me.Controls.Add(Me.btn_eeprom)
        Me.Name = "AdvIndex"
        Me.Text = "Advanced Debug Tools"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_eeprom As System.Windows.Forms.Button
    Friend WithEvents btn_raw As System.Windows.Forms.Button
End Class
