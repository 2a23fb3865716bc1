Namespace GraphTools
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class GraphForm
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
            Me.gph_log = New ZedGraph.ZedGraphControl
            Me.SuspendLayout()
            '
            'gph_log
            '
            Me.gph_log.Dock = System.Windows.Forms.DockStyle.Fill
            Me.gph_log.Name = "gph_log"
            Me.gph_log.TabIndex = 0
            '
            'GraphForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(640, 420)
            Me.Controls.Add(Me.gph_log)
            Me.Name = "GraphForm"
            Me.Text = "Sensor Log"
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents gph_log As ZedGraph.ZedGraphControl
    End Class
End Namespace
