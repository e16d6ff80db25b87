<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class loader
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
        Me.lstFiles = New System.Windows.Forms.ListBox()
        Me.txtDir = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.btnotevrit = New System.Windows.Forms.Button()
        Me.btnnova = New System.Windows.Forms.Button()
        Me.btnseznam = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Zdroj"
        '
        'txtDir
        '
        Me.txtDir.Location = New System.Drawing.Point(70, 12)
        Me.txtDir.Name = "txtDir"
        Me.txtDir.ReadOnly = True
        Me.txtDir.Size = New System.Drawing.Size(400, 20)
        Me.txtDir.TabIndex = 1
        '
        'lstFiles
        '
        Me.lstFiles.FormattingEnabled = True
        Me.lstFiles.Location = New System.Drawing.Point(12, 40)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(458, 290)
        Me.lstFiles.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 340)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Visible = False
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(480, 145)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(150, 28)
        Me.btnAbout.TabIndex = 4
        Me.btnAbout.Text = "O programu"
        Me.btnAbout.UseVisualStyleBackColor = True
        'btnotevrit
        '
        Me.btnotevrit.Location = New System.Drawing.Point(480, 40)
        Me.btnotevrit.Name = "btnotevrit"
        Me.btnotevrit.Size = New System.Drawing.Size(150, 28)
        Me.btnotevrit.TabIndex = 5
        Me.btnotevrit.Text = "Otevřít soutěž"
        Me.btnotevrit.UseVisualStyleBackColor = True
        '
        'btnnova
        '
        Me.btnnova.Location = New System.Drawing.Point(480, 75)
        Me.btnnova.Name = "btnnova"
        Me.btnnova.Size = New System.Drawing.Size(150, 28)
        Me.btnnova.TabIndex = 5
        Me.btnnova.Text = "Nová soutěž"
        Me.btnnova.UseVisualStyleBackColor = True
        '
        'btnseznam
        '
        Me.btnseznam.Location = New System.Drawing.Point(480, 110)
        Me.btnseznam.Name = "btnseznam"
        Me.btnseznam.Size = New System.Drawing.Size(150, 28)
        Me.btnseznam.TabIndex = 6
        Me.btnseznam.Text = "Seznam pilotů"
        Me.btnseznam.UseVisualStyleBackColor = True
        '
        'loader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 370)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnotevrit)
        Me.Controls.Add(Me.btnnova)
        Me.Controls.Add(Me.btnseznam)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lstFiles)
        Me.Controls.Add(Me.txtDir)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "loader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Soutěže"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstFiles As System.Windows.Forms.ListBox
    Friend WithEvents txtDir As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnotevrit As System.Windows.Forms.Button
    Friend WithEvents btnnova As System.Windows.Forms.Button
    Friend WithEvents btnseznam As System.Windows.Forms.Button
End Class
