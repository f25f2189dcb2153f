<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreviewAnimation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PreviewAnimation))
        Me.tmrAnimation = New System.Windows.Forms.Timer(Me.components)
        Me.toolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnShowBoxes = New System.Windows.Forms.ToolStripButton()
        Me.btnShowProjeciles = New System.Windows.Forms.ToolStripButton()
        Me.btnLoop = New System.Windows.Forms.ToolStripButton()
        Me.separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPlayPause = New System.Windows.Forms.ToolStripButton()
        Me.btnStop = New System.Windows.Forms.ToolStripButton()
        Me.separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnStepBackward = New System.Windows.Forms.ToolStripButton()
        Me.btnStepForward = New System.Windows.Forms.ToolStripButton()
        Me.btnReturnToEditor = New System.Windows.Forms.ToolStripButton()
        Me.picGameScreen = New System.Windows.Forms.PictureBox()
        Me.toolStrip.SuspendLayout()
        CType(Me.picGameScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrAnimation
        '
        Me.tmrAnimation.Enabled = True
        Me.tmrAnimation.Interval = 17
        '
        'toolStrip
        '
        Me.toolStrip.AutoSize = False
        Me.toolStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.toolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnShowBoxes, Me.btnShowProjeciles, Me.btnLoop, Me.separator1, Me.btnPlayPause, Me.btnStop, Me.separator2, Me.btnStepBackward, Me.btnStepForward, Me.btnReturnToEditor})
        Me.toolStrip.Location = New System.Drawing.Point(0, 485)
        Me.toolStrip.Name = "toolStrip"
        Me.toolStrip.Size = New System.Drawing.Size(809, 50)
        Me.toolStrip.TabIndex = 2
        '
        'btnShowBoxes
        '
        Me.btnShowBoxes.AutoSize = False
        Me.btnShowBoxes.CheckOnClick = True
        Me.btnShowBoxes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnShowBoxes.Image = My.Resources.Resources.show_boxes
        Me.btnShowBoxes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnShowBoxes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowBoxes.Margin = New System.Windows.Forms.Padding(50, 1, 0, 2)
        Me.btnShowBoxes.Name = "btnShowBoxes"
        Me.btnShowBoxes.Size = New System.Drawing.Size(47, 47)
        Me.btnShowBoxes.Text = "Show Collision Boxes"
        '
        'btnShowProjeciles
        '
        Me.btnShowProjeciles.AutoSize = False
        Me.btnShowProjeciles.CheckOnClick = True
        Me.btnShowProjeciles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnShowProjeciles.Image = My.Resources.Resources.show_projectiles
        Me.btnShowProjeciles.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnShowProjeciles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowProjeciles.Name = "btnShowProjeciles"
        Me.btnShowProjeciles.Size = New System.Drawing.Size(47, 47)
        Me.btnShowProjeciles.Text = "Show Projectiles"
        '
        'btnLoop
        '
        Me.btnLoop.AutoSize = False
        Me.btnLoop.CheckOnClick = True
        Me.btnLoop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLoop.Image = My.Resources.Resources._loop
        Me.btnLoop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnLoop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLoop.Name = "btnLoop"
        Me.btnLoop.Size = New System.Drawing.Size(47, 47)
        Me.btnLoop.Text = "Loop Animation"
        Me.btnLoop.ToolTipText = "Loop Animation"
        '
        'separator1
        '
        Me.separator1.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.separator1.Name = "separator1"
        Me.separator1.Size = New System.Drawing.Size(6, 50)
        '
        'btnPlayPause
        '
        Me.btnPlayPause.AutoSize = False
        Me.btnPlayPause.CheckOnClick = True
        Me.btnPlayPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPlayPause.Image = My.Resources.Resources.play_pause
        Me.btnPlayPause.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPlayPause.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPlayPause.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.btnPlayPause.Name = "btnPlayPause"
        Me.btnPlayPause.Size = New System.Drawing.Size(47, 47)
        Me.btnPlayPause.Text = "Play / Pause"
        '
        'btnStop
        '
        Me.btnStop.AutoSize = False
        Me.btnStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnStop.Image = My.Resources.Resources._stop
        Me.btnStop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(47, 47)
        Me.btnStop.Text = "Stop Playback"
        Me.btnStop.ToolTipText = "Stop Playback"
        '
        'separator2
        '
        Me.separator2.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.separator2.Name = "separator2"
        Me.separator2.Size = New System.Drawing.Size(6, 50)
        '
        'btnStepBackward
        '
        Me.btnStepBackward.AutoSize = False
        Me.btnStepBackward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnStepBackward.Image = My.Resources.Resources.step_backward
        Me.btnStepBackward.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnStepBackward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStepBackward.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.btnStepBackward.Name = "btnStepBackward"
        Me.btnStepBackward.Size = New System.Drawing.Size(47, 47)
        Me.btnStepBackward.Text = "Step Backward 1 Frame"
        '
        'btnStepForward
        '
        Me.btnStepForward.AutoSize = False
        Me.btnStepForward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnStepForward.Image = My.Resources.Resources.step_forward
        Me.btnStepForward.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnStepForward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStepForward.Name = "btnStepForward"
        Me.btnStepForward.Size = New System.Drawing.Size(47, 47)
        Me.btnStepForward.Text = "Step Forward 1 Frame"
        '
        'btnReturnToEditor
        '
        Me.btnReturnToEditor.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnReturnToEditor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnReturnToEditor.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReturnToEditor.Image = CType(resources.GetObject("btnReturnToEditor.Image"), System.Drawing.Image)
        Me.btnReturnToEditor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnReturnToEditor.Margin = New System.Windows.Forms.Padding(0, 1, 50, 2)
        Me.btnReturnToEditor.Name = "btnReturnToEditor"
        Me.btnReturnToEditor.Size = New System.Drawing.Size(131, 47)
        Me.btnReturnToEditor.Text = "Return to Editor"
        '
        'picGameScreen
        '
        Me.picGameScreen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picGameScreen.BackColor = System.Drawing.Color.Transparent
        Me.picGameScreen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.picGameScreen.Image = My.Resources.Resources.makoto_stage
        Me.picGameScreen.Location = New System.Drawing.Point(20, 18)
        Me.picGameScreen.Name = "picGameScreen"
        Me.picGameScreen.Size = New System.Drawing.Size(768, 452)
        Me.picGameScreen.TabIndex = 1
        Me.picGameScreen.TabStop = False
        '
        'PreviewAnimation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(809, 535)
        Me.Controls.Add(Me.toolStrip)
        Me.Controls.Add(Me.picGameScreen)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(825, 574)
        Me.Name = "PreviewAnimation"
        Me.Text = "Preview Animation"
        Me.toolStrip.ResumeLayout(False)
        Me.toolStrip.PerformLayout()
        CType(Me.picGameScreen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrAnimation As System.Windows.Forms.Timer
    Friend WithEvents toolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnShowBoxes As System.Windows.Forms.ToolStripButton
    Friend WithEvents separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnStepBackward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPlayPause As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnReturnToEditor As System.Windows.Forms.ToolStripButton
    Friend WithEvents separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnLoop As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnStepForward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnShowProjeciles As System.Windows.Forms.ToolStripButton
    Friend WithEvents picGameScreen As System.Windows.Forms.PictureBox
End Class
