<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tiskovy_formular_7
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tiskovy_formular_7))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.kat = New System.Windows.Forms.TextBox()
        Me.tf7sofiko = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(12, 172)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(189, 52)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "print"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckedListBox1.Location = New System.Drawing.Point(12, 11)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(189, 139)
        Me.CheckedListBox1.TabIndex = 1
        '
        'kat
        '
        Me.kat.Location = New System.Drawing.Point(207, 11)
        Me.kat.Name = "kat"
        Me.kat.Size = New System.Drawing.Size(100, 20)
        Me.kat.TabIndex = 2
        Me.kat.Visible = False
        '
        'tf7sofiko
        '
        Me.tf7sofiko.Location = New System.Drawing.Point(207, 230)
        Me.tf7sofiko.Name = "tf7sofiko"
        Me.tf7sofiko.Size = New System.Drawing.Size(100, 20)
        Me.tf7sofiko.TabIndex = 3
        Me.tf7sofiko.Visible = False
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(12, 230)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(189, 49)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "save"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tiskovy_formular_7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(222, 288)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.tf7sofiko)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.kat)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "tiskovy_formular_7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tiskový formulář 7"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents kat As System.Windows.Forms.TextBox
    Friend WithEvents tf7sofiko As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
