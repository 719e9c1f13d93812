<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class All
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
        Me.Class_txt = New System.Windows.Forms.TextBox()
        Me.Request_btn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Class_txt
        '
        Me.Class_txt.Location = New System.Drawing.Point(12, 12)
        Me.Class_txt.Name = "Class_txt"
        Me.Class_txt.Size = New System.Drawing.Size(385, 20)
        Me.Class_txt.TabIndex = 0
        '
        'Request_btn
        '
        Me.Request_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Request_btn.Location = New System.Drawing.Point(12, 38)
        Me.Request_btn.Name = "Request_btn"
        Me.Request_btn.Size = New System.Drawing.Size(190, 63)
        Me.Request_btn.TabIndex = 1
        Me.Request_btn.Text = "Request"
        Me.Request_btn.UseVisualStyleBackColor = False
        '
        'All
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 113)
        Me.Controls.Add(Me.Request_btn)
        Me.Controls.Add(Me.Class_txt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "All"
        Me.Text = "Request"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Class_txt As TextBox
    Friend WithEvents Request_btn As Button
End Class
