<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tiskovy_formular_10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tiskovy_formular_10))
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.SystemColors.Control
        Me.Button53.Image = CType(resources.GetObject("Button53.Image"), System.Drawing.Image)
        Me.Button53.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button53.Location = New System.Drawing.Point(22, 83)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(179, 60)
        Me.Button53.TabIndex = 81
        Me.Button53.Text = "Uložit výsledky všech skupin v kole"
        Me.Button53.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.SystemColors.Control
        Me.Button52.Image = CType(resources.GetObject("Button52.Image"), System.Drawing.Image)
        Me.Button52.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button52.Location = New System.Drawing.Point(24, 83)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(179, 59)
        Me.Button52.TabIndex = 80
        Me.Button52.Text = "Uložit výsledky skupiny"
        Me.Button52.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.BackColor = System.Drawing.SystemColors.Control
        Me.Button48.Image = CType(resources.GetObject("Button48.Image"), System.Drawing.Image)
        Me.Button48.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button48.Location = New System.Drawing.Point(22, 17)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(179, 60)
        Me.Button48.TabIndex = 79
        Me.Button48.Text = "Vytisknout výsledky všech skupin v kole"
        Me.Button48.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.SystemColors.Control
        Me.Button32.Image = CType(resources.GetObject("Button32.Image"), System.Drawing.Image)
        Me.Button32.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button32.Location = New System.Drawing.Point(24, 17)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(179, 60)
        Me.Button32.TabIndex = 78
        Me.Button32.Text = "Vytisknout výsledky skupiny"
        Me.Button32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button32.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button32)
        Me.GroupBox1.Controls.Add(Me.Button52)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 161)
        Me.GroupBox1.TabIndex = 82
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button48)
        Me.GroupBox2.Controls.Add(Me.Button53)
        Me.GroupBox2.Location = New System.Drawing.Point(249, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(220, 161)
        Me.GroupBox2.TabIndex = 83
        Me.GroupBox2.TabStop = False
        '
        'Tiskovy_formular_10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 175)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Tiskovy_formular_10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "tiskovy formular 10"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
