Namespace TextButtonControls
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class TextButton
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal e As Boolean)
            Try
                If e AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(e)
            End Try
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.BtnText = New System.Windows.Forms.Label
            Me.SuspendLayout()
            '
            'BtnText
            '
            Me.BtnText.Dock = System.Windows.Forms.DockStyle.Fill
            Me.BtnText.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BtnText.ForeColor = System.Drawing.Color.White
            Me.BtnText.Location = New System.Drawing.Point(0, 0)
            Me.BtnText.Name = "BtnText"
            Me.BtnText.Size = New System.Drawing.Size(140, 43)
            Me.BtnText.TabIndex = 1
            Me.BtnText.Text = "test"
            Me.BtnText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LBButton
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.SystemColors.ControlDark
            Me.Controls.Add(Me.BtnText)
            Me.Name = "LBButton"
            Me.Size = New System.Drawing.Size(140, 43)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents BtnText As System.Windows.Forms.Label

    End Class
End Namespace
