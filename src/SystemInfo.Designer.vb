<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SystemInfo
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
        Me.MEM_btn = New System.Windows.Forms.Button()
        Me.AMEM_btn = New System.Windows.Forms.Button()
        Me.CPU_btn = New System.Windows.Forms.Button()
        Me.Board_btn = New System.Windows.Forms.Button()
        Me.OS_btn = New System.Windows.Forms.Button()
        Me.OSV_btn = New System.Windows.Forms.Button()
        Me.EXIT_btn = New System.Windows.Forms.Button()
        Me.Request_btn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'MEM_btn
        '
        Me.MEM_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.MEM_btn.Location = New System.Drawing.Point(12, 12)
        Me.MEM_btn.Name = "MEM_btn"
        Me.MEM_btn.Size = New System.Drawing.Size(190, 63)
        Me.MEM_btn.TabIndex = 0
        Me.MEM_btn.Text = "Physical Memory"
        Me.MEM_btn.UseVisualStyleBackColor = False
        '
        'AMEM_btn
        '
        Me.AMEM_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.AMEM_btn.Location = New System.Drawing.Point(207, 12)
        Me.AMEM_btn.Name = "AMEM_btn"
        Me.AMEM_btn.Size = New System.Drawing.Size(190, 63)
        Me.AMEM_btn.TabIndex = 1
        Me.AMEM_btn.Text = "Available Physical memory"
        Me.AMEM_btn.UseVisualStyleBackColor = False
        '
        'CPU_btn
        '
        Me.CPU_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CPU_btn.Location = New System.Drawing.Point(12, 81)
        Me.CPU_btn.Name = "CPU_btn"
        Me.CPU_btn.Size = New System.Drawing.Size(190, 63)
        Me.CPU_btn.TabIndex = 2
        Me.CPU_btn.Text = "Processor"
        Me.CPU_btn.UseVisualStyleBackColor = False
        '
        'Board_btn
        '
        Me.Board_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Board_btn.Location = New System.Drawing.Point(12, 150)
        Me.Board_btn.Name = "Board_btn"
        Me.Board_btn.Size = New System.Drawing.Size(190, 63)
        Me.Board_btn.TabIndex = 3
        Me.Board_btn.Text = "Board"
        Me.Board_btn.UseVisualStyleBackColor = False
        '
        'OS_btn
        '
        Me.OS_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OS_btn.Location = New System.Drawing.Point(207, 81)
        Me.OS_btn.Name = "OS_btn"
        Me.OS_btn.Size = New System.Drawing.Size(190, 63)
        Me.OS_btn.TabIndex = 4
        Me.OS_btn.Text = "OS Name"
        Me.OS_btn.UseVisualStyleBackColor = False
        '
        'OSV_btn
        '
        Me.OSV_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OSV_btn.Location = New System.Drawing.Point(208, 150)
        Me.OSV_btn.Name = "OSV_btn"
        Me.OSV_btn.Size = New System.Drawing.Size(190, 63)
        Me.OSV_btn.TabIndex = 5
        Me.OSV_btn.Text = "OS Version"
        Me.OSV_btn.UseVisualStyleBackColor = False
        '
        'EXIT_btn
        '
        Me.EXIT_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.EXIT_btn.Location = New System.Drawing.Point(12, 221)
        Me.EXIT_btn.Name = "EXIT_btn"
        Me.EXIT_btn.Size = New System.Drawing.Size(190, 63)
        Me.EXIT_btn.TabIndex = 6
        Me.EXIT_btn.Text = "Exit"
        Me.EXIT_btn.UseVisualStyleBackColor = False
        '
        'Request_btn
        '
        Me.Request_btn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Request_btn.Location = New System.Drawing.Point(208, 221)
        Me.Request_btn.Name = "Request_btn"
        Me.Request_btn.Size = New System.Drawing.Size(190, 63)
        Me.Request_btn.TabIndex = 7
        Me.Request_btn.Text = "Request"
        Me.Request_btn.UseVisualStyleBackColor = False
        '
        'SystemInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 296)
        Me.Controls.Add(Me.Request_btn)
        Me.Controls.Add(Me.EXIT_btn)
        Me.Controls.Add(Me.OSV_btn)
        Me.Controls.Add(Me.OS_btn)
        Me.Controls.Add(Me.Board_btn)
        Me.Controls.Add(Me.CPU_btn)
        Me.Controls.Add(Me.AMEM_btn)
        Me.Controls.Add(Me.MEM_btn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "SystemInfo"
        Me.Text = "System Info"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MEM_btn As Button
    Friend WithEvents AMEM_btn As Button
    Friend WithEvents CPU_btn As Button
    Friend WithEvents Board_btn As Button
    Friend WithEvents OS_btn As Button
    Friend WithEvents OSV_btn As Button
    Friend WithEvents EXIT_btn As Button
    Friend WithEvents Request_btn As Button
End Class
