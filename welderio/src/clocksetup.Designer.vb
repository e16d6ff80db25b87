<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clocksetup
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(clocksetup))
        Me.images25 = New System.Windows.Forms.ImageList(Me.components)
        Me.start1 = New System.Windows.Forms.RadioButton()
        Me.start2 = New System.Windows.Forms.RadioButton()
        Me.prepstartinmin = New System.Windows.Forms.NumericUpDown()
        Me.prepstartinsec = New System.Windows.Forms.NumericUpDown()
        Me.preplensec = New System.Windows.Forms.NumericUpDown()
        Me.preplenmin = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.stop1 = New System.Windows.Forms.RadioButton()
        Me.stop2 = New System.Windows.Forms.RadioButton()
        Me.prepstopaftersec = New System.Windows.Forms.NumericUpDown()
        Me.prepstopaftermin = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.start3 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.stop3 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.afterw3 = New System.Windows.Forms.RadioButton()
        Me.afterw2 = New System.Windows.Forms.RadioButton()
        Me.afterw1 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.afterp3 = New System.Windows.Forms.RadioButton()
        Me.afterp2 = New System.Windows.Forms.RadioButton()
        Me.afterp1 = New System.Windows.Forms.RadioButton()
        CType(Me.prepstartinmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prepstartinsec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.preplensec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.preplenmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prepstopaftersec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prepstopaftermin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'images25
        '
        Me.images25.ImageStream = CType(resources.GetObject("images25.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.images25.TransparentColor = System.Drawing.Color.Transparent
        Me.images25.Images.SetKeyName(0, "address-book.png")
        Me.images25.Images.SetKeyName(1, "alarm-clock.png")
        Me.images25.Images.SetKeyName(2, "anchor.png")
        Me.images25.Images.SetKeyName(3, "application.png")
        Me.images25.Images.SetKeyName(4, "archive.png")
        Me.images25.Images.SetKeyName(5, "arrow-down.png")
        Me.images25.Images.SetKeyName(6, "arrow-left.png")
        Me.images25.Images.SetKeyName(7, "arrow-right.png")
        Me.images25.Images.SetKeyName(8, "arrow-up.png")
        Me.images25.Images.SetKeyName(9, "auction.png")
        Me.images25.Images.SetKeyName(10, "balloon.png")
        Me.images25.Images.SetKeyName(11, "bank.png")
        Me.images25.Images.SetKeyName(12, "battery.png")
        Me.images25.Images.SetKeyName(13, "bell.png")
        Me.images25.Images.SetKeyName(14, "bin.png")
        Me.images25.Images.SetKeyName(15, "book-bookmark.png")
        Me.images25.Images.SetKeyName(16, "book-open-bookmark.png")
        Me.images25.Images.SetKeyName(17, "box.png")
        Me.images25.Images.SetKeyName(18, "briefcase.png")
        Me.images25.Images.SetKeyName(19, "brush.png")
        Me.images25.Images.SetKeyName(20, "button-add.png")
        Me.images25.Images.SetKeyName(21, "button-begin.png")
        Me.images25.Images.SetKeyName(22, "button-cross.png")
        Me.images25.Images.SetKeyName(23, "button-eject.png")
        Me.images25.Images.SetKeyName(24, "button-end.png")
        Me.images25.Images.SetKeyName(25, "button-ff.png")
        Me.images25.Images.SetKeyName(26, "button-check.png")
        Me.images25.Images.SetKeyName(27, "button-pause.png")
        Me.images25.Images.SetKeyName(28, "button-play.png")
        Me.images25.Images.SetKeyName(29, "button-power.png")
        Me.images25.Images.SetKeyName(30, "button-remove.png")
        Me.images25.Images.SetKeyName(31, "button-rew.png")
        Me.images25.Images.SetKeyName(32, "button-rotate-ccw.png")
        Me.images25.Images.SetKeyName(33, "button-rotate-cw.png")
        Me.images25.Images.SetKeyName(34, "button-shuffle.png")
        Me.images25.Images.SetKeyName(35, "button-stop.png")
        Me.images25.Images.SetKeyName(36, "button-synchronize.png")
        Me.images25.Images.SetKeyName(37, "calculator.png")
        Me.images25.Images.SetKeyName(38, "calendar.png")
        Me.images25.Images.SetKeyName(39, "camcorder.png")
        Me.images25.Images.SetKeyName(40, "camera.png")
        Me.images25.Images.SetKeyName(41, "clipboard.png")
        Me.images25.Images.SetKeyName(42, "clock.png")
        Me.images25.Images.SetKeyName(43, "coffee.png")
        Me.images25.Images.SetKeyName(44, "color-palette.png")
        Me.images25.Images.SetKeyName(45, "compass.png")
        Me.images25.Images.SetKeyName(46, "computer.png")
        Me.images25.Images.SetKeyName(47, "construction.png")
        Me.images25.Images.SetKeyName(48, "credit-cards.png")
        Me.images25.Images.SetKeyName(49, "dashboard.png")
        Me.images25.Images.SetKeyName(50, "database.png")
        Me.images25.Images.SetKeyName(51, "desktop.png")
        Me.images25.Images.SetKeyName(52, "disc.png")
        Me.images25.Images.SetKeyName(53, "document.png")
        Me.images25.Images.SetKeyName(54, "document-edit.png")
        Me.images25.Images.SetKeyName(55, "document-file.png")
        Me.images25.Images.SetKeyName(56, "documents.png")
        Me.images25.Images.SetKeyName(57, "equalizer.png")
        Me.images25.Images.SetKeyName(58, "exclamation.png")
        Me.images25.Images.SetKeyName(59, "exclamation-circle.png")
        Me.images25.Images.SetKeyName(60, "exclamation-circle-frame.png")
        Me.images25.Images.SetKeyName(61, "exclamation-diamond.png")
        Me.images25.Images.SetKeyName(62, "feed.png")
        Me.images25.Images.SetKeyName(63, "feed-alt.png")
        Me.images25.Images.SetKeyName(64, "feed-comment.png")
        Me.images25.Images.SetKeyName(65, "feed-document.png")
        Me.images25.Images.SetKeyName(66, "flag.png")
        Me.images25.Images.SetKeyName(67, "floppy-disk.png")
        Me.images25.Images.SetKeyName(68, "folder.png")
        Me.images25.Images.SetKeyName(69, "game-controller.png")
        Me.images25.Images.SetKeyName(70, "gear.png")
        Me.images25.Images.SetKeyName(71, "gears.png")
        Me.images25.Images.SetKeyName(72, "gift.png")
        Me.images25.Images.SetKeyName(73, "hard-drive.png")
        Me.images25.Images.SetKeyName(74, "hard-drive-download.png")
        Me.images25.Images.SetKeyName(75, "hard-drive-network.png")
        Me.images25.Images.SetKeyName(76, "hard-drive-upload.png")
        Me.images25.Images.SetKeyName(77, "headphone.png")
        Me.images25.Images.SetKeyName(78, "heart.png")
        Me.images25.Images.SetKeyName(79, "home.png")
        Me.images25.Images.SetKeyName(80, "chart-area-down.png")
        Me.images25.Images.SetKeyName(81, "chart-area-up.png")
        Me.images25.Images.SetKeyName(82, "chart-bar.png")
        Me.images25.Images.SetKeyName(83, "chart-bar-down.png")
        Me.images25.Images.SetKeyName(84, "chart-bar-up.png")
        Me.images25.Images.SetKeyName(85, "chart-pie.png")
        Me.images25.Images.SetKeyName(86, "image.png")
        Me.images25.Images.SetKeyName(87, "inbox.png")
        Me.images25.Images.SetKeyName(88, "information.png")
        Me.images25.Images.SetKeyName(89, "information-balloon.png")
        Me.images25.Images.SetKeyName(90, "information-button.png")
        Me.images25.Images.SetKeyName(91, "information-frame.png")
        Me.images25.Images.SetKeyName(92, "ipod.png")
        Me.images25.Images.SetKeyName(93, "key.png")
        Me.images25.Images.SetKeyName(94, "keyboard.png")
        Me.images25.Images.SetKeyName(95, "laptop.png")
        Me.images25.Images.SetKeyName(96, "light-bulb.png")
        Me.images25.Images.SetKeyName(97, "link.png")
        Me.images25.Images.SetKeyName(98, "link-broken.png")
        Me.images25.Images.SetKeyName(99, "lock.png")
        Me.images25.Images.SetKeyName(100, "magic-wand.png")
        Me.images25.Images.SetKeyName(101, "mail.png")
        Me.images25.Images.SetKeyName(102, "mail-open.png")
        Me.images25.Images.SetKeyName(103, "medal.png")
        Me.images25.Images.SetKeyName(104, "megaphone.png")
        Me.images25.Images.SetKeyName(105, "microphone.png")
        Me.images25.Images.SetKeyName(106, "mobile.png")
        Me.images25.Images.SetKeyName(107, "monitor.png")
        Me.images25.Images.SetKeyName(108, "mouse.png")
        Me.images25.Images.SetKeyName(109, "movie-clap.png")
        Me.images25.Images.SetKeyName(110, "music.png")
        Me.images25.Images.SetKeyName(111, "navigation-down.png")
        Me.images25.Images.SetKeyName(112, "navigation-down-button.png")
        Me.images25.Images.SetKeyName(113, "navigation-down-frame.png")
        Me.images25.Images.SetKeyName(114, "navigation-left.png")
        Me.images25.Images.SetKeyName(115, "navigation-left-button.png")
        Me.images25.Images.SetKeyName(116, "navigation-left-frame.png")
        Me.images25.Images.SetKeyName(117, "navigation-right.png")
        Me.images25.Images.SetKeyName(118, "navigation-right-button.png")
        Me.images25.Images.SetKeyName(119, "navigation-right-frame.png")
        Me.images25.Images.SetKeyName(120, "navigation-up.png")
        Me.images25.Images.SetKeyName(121, "navigation-up-button.png")
        Me.images25.Images.SetKeyName(122, "navigation-up-frame.png")
        Me.images25.Images.SetKeyName(123, "oscilloscope.png")
        Me.images25.Images.SetKeyName(124, "outbox.png")
        Me.images25.Images.SetKeyName(125, "paint-bucket.png")
        Me.images25.Images.SetKeyName(126, "paint-tube.png")
        Me.images25.Images.SetKeyName(127, "paper-clip.png")
        Me.images25.Images.SetKeyName(128, "pen.png")
        Me.images25.Images.SetKeyName(129, "pencil.png")
        Me.images25.Images.SetKeyName(130, "pin.png")
        Me.images25.Images.SetKeyName(131, "pipette.png")
        Me.images25.Images.SetKeyName(132, "plug.png")
        Me.images25.Images.SetKeyName(133, "presentation.png")
        Me.images25.Images.SetKeyName(134, "printer.png")
        Me.images25.Images.SetKeyName(135, "puzzle.png")
        Me.images25.Images.SetKeyName(136, "question.png")
        Me.images25.Images.SetKeyName(137, "question-balloon.png")
        Me.images25.Images.SetKeyName(138, "question-button.png")
        Me.images25.Images.SetKeyName(139, "question-frame.png")
        Me.images25.Images.SetKeyName(140, "quill.png")
        Me.images25.Images.SetKeyName(141, "ruler.png")
        Me.images25.Images.SetKeyName(142, "ruler-triangle.png")
        Me.images25.Images.SetKeyName(143, "safe.png")
        Me.images25.Images.SetKeyName(144, "scissors.png")
        Me.images25.Images.SetKeyName(145, "search.png")
        Me.images25.Images.SetKeyName(146, "shapes.png")
        Me.images25.Images.SetKeyName(147, "shield.png")
        Me.images25.Images.SetKeyName(148, "shopping-bag.png")
        Me.images25.Images.SetKeyName(149, "shopping-basket.png")
        Me.images25.Images.SetKeyName(150, "shopping-cart.png")
        Me.images25.Images.SetKeyName(151, "site-map.png")
        Me.images25.Images.SetKeyName(152, "software.png")
        Me.images25.Images.SetKeyName(153, "speaker.png")
        Me.images25.Images.SetKeyName(154, "speaker-mute.png")
        Me.images25.Images.SetKeyName(155, "stamp.png")
        Me.images25.Images.SetKeyName(156, "star.png")
        Me.images25.Images.SetKeyName(157, "tag.png")
        Me.images25.Images.SetKeyName(158, "television.png")
        Me.images25.Images.SetKeyName(159, "toggle-collapse.png")
        Me.images25.Images.SetKeyName(160, "toggle-collapse-alt.png")
        Me.images25.Images.SetKeyName(161, "toggle-down.png")
        Me.images25.Images.SetKeyName(162, "toggle-down-alt.png")
        Me.images25.Images.SetKeyName(163, "toggle-expand.png")
        Me.images25.Images.SetKeyName(164, "toggle-expand-alt.png")
        Me.images25.Images.SetKeyName(165, "toggle-right.png")
        Me.images25.Images.SetKeyName(166, "toggle-right-alt.png")
        Me.images25.Images.SetKeyName(167, "traffic-cone.png")
        Me.images25.Images.SetKeyName(168, "traffic-lights.png")
        Me.images25.Images.SetKeyName(169, "umbrella.png")
        Me.images25.Images.SetKeyName(170, "unlock.png")
        Me.images25.Images.SetKeyName(171, "usb-stick.png")
        Me.images25.Images.SetKeyName(172, "user.png")
        Me.images25.Images.SetKeyName(173, "user-card.png")
        Me.images25.Images.SetKeyName(174, "users.png")
        Me.images25.Images.SetKeyName(175, "video.png")
        Me.images25.Images.SetKeyName(176, "video-music.png")
        Me.images25.Images.SetKeyName(177, "wall.png")
        Me.images25.Images.SetKeyName(178, "wallet.png")
        Me.images25.Images.SetKeyName(179, "weather-cloud.png")
        Me.images25.Images.SetKeyName(180, "weather-clouds.png")
        Me.images25.Images.SetKeyName(181, "weather-cloudy.png")
        Me.images25.Images.SetKeyName(182, "weather-rain.png")
        Me.images25.Images.SetKeyName(183, "weather-snow.png")
        Me.images25.Images.SetKeyName(184, "weather-sun.png")
        Me.images25.Images.SetKeyName(185, "weather-thunder.png")
        Me.images25.Images.SetKeyName(186, "web.png")
        Me.images25.Images.SetKeyName(187, "web-cam.png")
        Me.images25.Images.SetKeyName(188, "wireless-router.png")
        Me.images25.Images.SetKeyName(189, "wrench.png")
        Me.images25.Images.SetKeyName(190, "zoom-in.png")
        Me.images25.Images.SetKeyName(191, "zoom-out.png")
        '
        'start1
        '
        Me.start1.AutoSize = True
        Me.start1.Location = New System.Drawing.Point(3, 3)
        Me.start1.Name = "start1"
        Me.start1.Size = New System.Drawing.Size(209, 17)
        Me.start1.TabIndex = 14
        Me.start1.TabStop = True
        Me.start1.Text = "start preparation time if working time is :"
        Me.start1.UseVisualStyleBackColor = True
        '
        'start2
        '
        Me.start2.AutoSize = True
        Me.start2.Enabled = False
        Me.start2.Location = New System.Drawing.Point(3, 29)
        Me.start2.Name = "start2"
        Me.start2.Size = New System.Drawing.Size(248, 17)
        Me.start2.TabIndex = 15
        Me.start2.TabStop = True
        Me.start2.Text = "start preparation time after work time has ended"
        Me.start2.UseVisualStyleBackColor = True
        '
        'prepstartinmin
        '
        Me.prepstartinmin.Location = New System.Drawing.Point(215, 3)
        Me.prepstartinmin.Name = "prepstartinmin"
        Me.prepstartinmin.Size = New System.Drawing.Size(40, 20)
        Me.prepstartinmin.TabIndex = 16
        '
        'prepstartinsec
        '
        Me.prepstartinsec.Location = New System.Drawing.Point(261, 3)
        Me.prepstartinsec.Name = "prepstartinsec"
        Me.prepstartinsec.Size = New System.Drawing.Size(38, 20)
        Me.prepstartinsec.TabIndex = 17
        '
        'preplensec
        '
        Me.preplensec.Location = New System.Drawing.Point(197, 2)
        Me.preplensec.Name = "preplensec"
        Me.preplensec.Size = New System.Drawing.Size(38, 20)
        Me.preplensec.TabIndex = 19
        '
        'preplenmin
        '
        Me.preplenmin.Location = New System.Drawing.Point(152, 2)
        Me.preplenmin.Name = "preplenmin"
        Me.preplenmin.Size = New System.Drawing.Size(39, 20)
        Me.preplenmin.TabIndex = 18
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(502, 121)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 107)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'stop1
        '
        Me.stop1.AutoSize = True
        Me.stop1.Location = New System.Drawing.Point(3, 2)
        Me.stop1.Name = "stop1"
        Me.stop1.Size = New System.Drawing.Size(146, 17)
        Me.stop1.TabIndex = 22
        Me.stop1.TabStop = True
        Me.stop1.Text = "and stop if working time is"
        Me.stop1.UseVisualStyleBackColor = True
        '
        'stop2
        '
        Me.stop2.AutoSize = True
        Me.stop2.Location = New System.Drawing.Point(3, 26)
        Me.stop2.Name = "stop2"
        Me.stop2.Size = New System.Drawing.Size(90, 17)
        Me.stop2.TabIndex = 23
        Me.stop2.TabStop = True
        Me.stop2.Text = "and stop after"
        Me.stop2.UseVisualStyleBackColor = True
        '
        'prepstopaftersec
        '
        Me.prepstopaftersec.Location = New System.Drawing.Point(153, 26)
        Me.prepstopaftersec.Name = "prepstopaftersec"
        Me.prepstopaftersec.Size = New System.Drawing.Size(38, 20)
        Me.prepstopaftersec.TabIndex = 25
        '
        'prepstopaftermin
        '
        Me.prepstopaftermin.Location = New System.Drawing.Point(108, 26)
        Me.prepstopaftermin.Name = "prepstopaftermin"
        Me.prepstopaftermin.Size = New System.Drawing.Size(39, 20)
        Me.prepstopaftermin.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(197, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "of playing"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.start3)
        Me.Panel1.Controls.Add(Me.start1)
        Me.Panel1.Controls.Add(Me.start2)
        Me.Panel1.Controls.Add(Me.prepstartinmin)
        Me.Panel1.Controls.Add(Me.prepstartinsec)
        Me.Panel1.Location = New System.Drawing.Point(100, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(334, 76)
        Me.Panel1.TabIndex = 27
        '
        'start3
        '
        Me.start3.AutoSize = True
        Me.start3.Location = New System.Drawing.Point(3, 52)
        Me.start3.Name = "start3"
        Me.start3.Size = New System.Drawing.Size(261, 17)
        Me.start3.TabIndex = 18
        Me.start3.TabStop = True
        Me.start3.Text = "no automation, i will play preparation time manually"
        Me.start3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.stop3)
        Me.Panel2.Controls.Add(Me.stop2)
        Me.Panel2.Controls.Add(Me.preplenmin)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.preplensec)
        Me.Panel2.Controls.Add(Me.prepstopaftersec)
        Me.Panel2.Controls.Add(Me.stop1)
        Me.Panel2.Controls.Add(Me.prepstopaftermin)
        Me.Panel2.Location = New System.Drawing.Point(100, 119)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(281, 70)
        Me.Panel2.TabIndex = 28
        '
        'stop3
        '
        Me.stop3.AutoSize = True
        Me.stop3.Location = New System.Drawing.Point(4, 49)
        Me.stop3.Name = "stop3"
        Me.stop3.Size = New System.Drawing.Size(262, 17)
        Me.stop3.TabIndex = 27
        Me.stop3.TabStop = True
        Me.stop3.Text = "no automation, i will stop preparation time manually"
        Me.stop3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.afterw3)
        Me.Panel3.Controls.Add(Me.afterw2)
        Me.Panel3.Controls.Add(Me.afterw1)
        Me.Panel3.Location = New System.Drawing.Point(100, 208)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(344, 71)
        Me.Panel3.TabIndex = 31
        '
        'afterw3
        '
        Me.afterw3.AutoSize = True
        Me.afterw3.Location = New System.Drawing.Point(4, 49)
        Me.afterw3.Name = "afterw3"
        Me.afterw3.Size = New System.Drawing.Size(303, 17)
        Me.afterw3.TabIndex = 28
        Me.afterw3.TabStop = True
        Me.afterw3.Text = "no automation. after working time is stoped , then no action"
        Me.afterw3.UseVisualStyleBackColor = True
        '
        'afterw2
        '
        Me.afterw2.AutoSize = True
        Me.afterw2.Location = New System.Drawing.Point(4, 26)
        Me.afterw2.Name = "afterw2"
        Me.afterw2.Size = New System.Drawing.Size(256, 17)
        Me.afterw2.TabIndex = 1
        Me.afterw2.TabStop = True
        Me.afterw2.Text = "after working time is stoped, play preparation time"
        Me.afterw2.UseVisualStyleBackColor = True
        '
        'afterw1
        '
        Me.afterw1.AutoSize = True
        Me.afterw1.Location = New System.Drawing.Point(4, 3)
        Me.afterw1.Name = "afterw1"
        Me.afterw1.Size = New System.Drawing.Size(269, 17)
        Me.afterw1.TabIndex = 0
        Me.afterw1.TabStop = True
        Me.afterw1.Text = "after working time is stoped, play again working time"
        Me.afterw1.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.afterp3)
        Me.Panel4.Controls.Add(Me.afterp2)
        Me.Panel4.Controls.Add(Me.afterp1)
        Me.Panel4.Location = New System.Drawing.Point(100, 301)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(344, 71)
        Me.Panel4.TabIndex = 32
        '
        'afterp3
        '
        Me.afterp3.AutoSize = True
        Me.afterp3.Location = New System.Drawing.Point(4, 49)
        Me.afterp3.Name = "afterp3"
        Me.afterp3.Size = New System.Drawing.Size(319, 17)
        Me.afterp3.TabIndex = 28
        Me.afterp3.TabStop = True
        Me.afterp3.Text = "no automation. after preparation time is stoped , then no action"
        Me.afterp3.UseVisualStyleBackColor = True
        '
        'afterp2
        '
        Me.afterp2.AutoSize = True
        Me.afterp2.Location = New System.Drawing.Point(4, 26)
        Me.afterp2.Name = "afterp2"
        Me.afterp2.Size = New System.Drawing.Size(256, 17)
        Me.afterp2.TabIndex = 1
        Me.afterp2.TabStop = True
        Me.afterp2.Text = "after preparation time is stoped, play working time"
        Me.afterp2.UseVisualStyleBackColor = True
        '
        'afterp1
        '
        Me.afterp1.AutoSize = True
        Me.afterp1.Location = New System.Drawing.Point(4, 3)
        Me.afterp1.Name = "afterp1"
        Me.afterp1.Size = New System.Drawing.Size(301, 17)
        Me.afterp1.TabIndex = 0
        Me.afterp1.TabStop = True
        Me.afterp1.Text = "after preparation time is stoped, play again preparation time"
        Me.afterp1.UseVisualStyleBackColor = True
        '
        'clocksetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(669, 431)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "clocksetup"
        Me.Text = "clocksetup"
        CType(Me.prepstartinmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prepstartinsec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.preplensec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.preplenmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prepstopaftersec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prepstopaftermin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents images25 As System.Windows.Forms.ImageList
    Friend WithEvents start1 As System.Windows.Forms.RadioButton
    Friend WithEvents start2 As System.Windows.Forms.RadioButton
    Friend WithEvents prepstartinmin As System.Windows.Forms.NumericUpDown
    Friend WithEvents prepstartinsec As System.Windows.Forms.NumericUpDown
    Friend WithEvents preplensec As System.Windows.Forms.NumericUpDown
    Friend WithEvents preplenmin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents stop1 As System.Windows.Forms.RadioButton
    Friend WithEvents stop2 As System.Windows.Forms.RadioButton
    Friend WithEvents prepstopaftersec As System.Windows.Forms.NumericUpDown
    Friend WithEvents prepstopaftermin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents start3 As System.Windows.Forms.RadioButton
    Friend WithEvents stop3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents afterw3 As System.Windows.Forms.RadioButton
    Friend WithEvents afterw2 As System.Windows.Forms.RadioButton
    Friend WithEvents afterw1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents afterp3 As System.Windows.Forms.RadioButton
    Friend WithEvents afterp2 As System.Windows.Forms.RadioButton
    Friend WithEvents afterp1 As System.Windows.Forms.RadioButton
End Class
