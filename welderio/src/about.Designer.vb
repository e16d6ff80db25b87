<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class about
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(about))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.star1 = New System.Windows.Forms.PictureBox()
        Me.star2 = New System.Windows.Forms.PictureBox()
        Me.star3 = New System.Windows.Forms.PictureBox()
        Me.star4 = New System.Windows.Forms.PictureBox()
        Me.star5 = New System.Windows.Forms.PictureBox()
        Me.stargood = New System.Windows.Forms.PictureBox()
        Me.starbad = New System.Windows.Forms.PictureBox()
        Me.star0 = New System.Windows.Forms.PictureBox()
        Me.score = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.star1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.star2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.star3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.star4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.star5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stargood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.starbad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.star0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 234)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(761, 31)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Chci podpořit autora programu"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(243, 268)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 355)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(761, 123)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Děkuji, že jste použili software SORGV2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(473, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(247, 62)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Send"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(100, 56)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(620, 88)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = "Wonderful, now my life is much easier"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(46, 56)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(105, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(474, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Please write us and Mark as you were satisfied with the program ..."
        '
        'star1
        '
        Me.star1.Image = CType(resources.GetObject("star1.Image"), System.Drawing.Image)
        Me.star1.Location = New System.Drawing.Point(149, 150)
        Me.star1.Name = "star1"
        Me.star1.Size = New System.Drawing.Size(48, 48)
        Me.star1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.star1.TabIndex = 6
        Me.star1.TabStop = False
        '
        'star2
        '
        Me.star2.Image = CType(resources.GetObject("star2.Image"), System.Drawing.Image)
        Me.star2.Location = New System.Drawing.Point(203, 150)
        Me.star2.Name = "star2"
        Me.star2.Size = New System.Drawing.Size(48, 48)
        Me.star2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.star2.TabIndex = 7
        Me.star2.TabStop = False
        '
        'star3
        '
        Me.star3.Image = CType(resources.GetObject("star3.Image"), System.Drawing.Image)
        Me.star3.Location = New System.Drawing.Point(257, 150)
        Me.star3.Name = "star3"
        Me.star3.Size = New System.Drawing.Size(48, 48)
        Me.star3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.star3.TabIndex = 8
        Me.star3.TabStop = False
        '
        'star4
        '
        Me.star4.Image = CType(resources.GetObject("star4.Image"), System.Drawing.Image)
        Me.star4.Location = New System.Drawing.Point(311, 150)
        Me.star4.Name = "star4"
        Me.star4.Size = New System.Drawing.Size(48, 48)
        Me.star4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.star4.TabIndex = 9
        Me.star4.TabStop = False
        '
        'star5
        '
        Me.star5.Image = CType(resources.GetObject("star5.Image"), System.Drawing.Image)
        Me.star5.Location = New System.Drawing.Point(365, 150)
        Me.star5.Name = "star5"
        Me.star5.Size = New System.Drawing.Size(48, 48)
        Me.star5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.star5.TabIndex = 10
        Me.star5.TabStop = False
        '
        'stargood
        '
        Me.stargood.Image = CType(resources.GetObject("stargood.Image"), System.Drawing.Image)
        Me.stargood.Location = New System.Drawing.Point(649, 2)
        Me.stargood.Name = "stargood"
        Me.stargood.Size = New System.Drawing.Size(48, 48)
        Me.stargood.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stargood.TabIndex = 11
        Me.stargood.TabStop = False
        Me.stargood.Visible = False
        '
        'starbad
        '
        Me.starbad.Image = CType(resources.GetObject("starbad.Image"), System.Drawing.Image)
        Me.starbad.Location = New System.Drawing.Point(703, 2)
        Me.starbad.Name = "starbad"
        Me.starbad.Size = New System.Drawing.Size(48, 48)
        Me.starbad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.starbad.TabIndex = 12
        Me.starbad.TabStop = False
        Me.starbad.Visible = False
        '
        'star0
        '
        Me.star0.Location = New System.Drawing.Point(95, 150)
        Me.star0.Name = "star0"
        Me.star0.Size = New System.Drawing.Size(48, 48)
        Me.star0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.star0.TabIndex = 13
        Me.star0.TabStop = False
        '
        'score
        '
        Me.score.AutoSize = True
        Me.score.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.score.Location = New System.Drawing.Point(263, 201)
        Me.score.Name = "score"
        Me.score.Size = New System.Drawing.Size(37, 16)
        Me.score.TabIndex = 14
        Me.score.Text = "4 / 5"
        '
        'about
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(785, 483)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.score)
        Me.Controls.Add(Me.star0)
        Me.Controls.Add(Me.starbad)
        Me.Controls.Add(Me.stargood)
        Me.Controls.Add(Me.star5)
        Me.Controls.Add(Me.star4)
        Me.Controls.Add(Me.star3)
        Me.Controls.Add(Me.star2)
        Me.Controls.Add(Me.star1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "about"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SORG V6 - www.vendor-site.example"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.star1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.star2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.star3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.star4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.star5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stargood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.starbad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.star0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents star1 As PictureBox
    Friend WithEvents star2 As PictureBox
    Friend WithEvents star3 As PictureBox
    Friend WithEvents star4 As PictureBox
    Friend WithEvents star5 As PictureBox
    Friend WithEvents stargood As PictureBox
    Friend WithEvents starbad As PictureBox
    Friend WithEvents star0 As PictureBox
    Friend WithEvents score As Label
End Class
