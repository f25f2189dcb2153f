<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateNewCharacter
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
        Me.picMugshot = New System.Windows.Forms.PictureBox()
        Me.lblCharName = New System.Windows.Forms.Label()
        Me.txtCharName = New System.Windows.Forms.TextBox()
        Me.txtMugshot = New System.Windows.Forms.TextBox()
        Me.lblMugshot = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnAddEditAction = New System.Windows.Forms.Button()
        Me.lblActionName = New System.Windows.Forms.Label()
        CType(Me.picMugshot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picMugshot
        '
        Me.picMugshot.BackColor = System.Drawing.Color.White
        Me.picMugshot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMugshot.Location = New System.Drawing.Point(25, 21)
        Me.picMugshot.Name = "picMugshot"
        Me.picMugshot.Size = New System.Drawing.Size(100, 100)
        Me.picMugshot.TabIndex = 0
        Me.picMugshot.TabStop = False
        '
        'lblCharName
        '
        Me.lblCharName.AutoSize = True
        Me.lblCharName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCharName.Location = New System.Drawing.Point(142, 8)
        Me.lblCharName.Name = "lblCharName"
        Me.lblCharName.Size = New System.Drawing.Size(60, 20)
        Me.lblCharName.TabIndex = 1
        Me.lblCharName.Text = "Name:"
        '
        'txtCharName
        '
        Me.txtCharName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCharName.Location = New System.Drawing.Point(146, 31)
        Me.txtCharName.MaxLength = 20
        Me.txtCharName.Name = "txtCharName"
        Me.txtCharName.Size = New System.Drawing.Size(200, 26)
        Me.txtCharName.TabIndex = 2
        '
        'txtMugshot
        '
        Me.txtMugshot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMugshot.Location = New System.Drawing.Point(146, 95)
        Me.txtMugshot.Name = "txtMugshot"
        Me.txtMugshot.Size = New System.Drawing.Size(200, 26)
        Me.txtMugshot.TabIndex = 4
        '
        'lblMugshot
        '
        Me.lblMugshot.AutoSize = True
        Me.lblMugshot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMugshot.Location = New System.Drawing.Point(142, 72)
        Me.lblMugshot.Name = "lblMugshot"
        Me.lblMugshot.Size = New System.Drawing.Size(153, 20)
        Me.lblMugshot.TabIndex = 3
        Me.lblMugshot.Text = "Mugshot Filepath:"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(89, 215)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(85, 31)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(197, 215)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 31)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Controls.Add(Me.btnAddEditAction)
        Me.GroupBox1.Controls.Add(Me.lblActionName)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(-1, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(373, 58)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Initial Action"
        '
        'btnAddEditAction
        '
        Me.btnAddEditAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddEditAction.Location = New System.Drawing.Point(263, 12)
        Me.btnAddEditAction.Name = "btnAddEditAction"
        Me.btnAddEditAction.Size = New System.Drawing.Size(97, 34)
        Me.btnAddEditAction.TabIndex = 3
        Me.btnAddEditAction.Text = "Add Action"
        Me.btnAddEditAction.UseVisualStyleBackColor = True
        '
        'lblActionName
        '
        Me.lblActionName.AutoSize = True
        Me.lblActionName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActionName.Location = New System.Drawing.Point(13, 19)
        Me.lblActionName.Name = "lblActionName"
        Me.lblActionName.Size = New System.Drawing.Size(84, 20)
        Me.lblActionName.TabIndex = 2
        Me.lblActionName.Tag = "maxChar=23"
        Me.lblActionName.Text = "(no action)"
        '
        'CreateNewCharacter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(371, 256)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtMugshot)
        Me.Controls.Add(Me.lblMugshot)
        Me.Controls.Add(Me.txtCharName)
        Me.Controls.Add(Me.lblCharName)
        Me.Controls.Add(Me.picMugshot)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CreateNewCharacter"
        Me.ShowIcon = False
        Me.Text = "Create New Character"
        CType(Me.picMugshot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picMugshot As System.Windows.Forms.PictureBox
    Friend WithEvents lblCharName As System.Windows.Forms.Label
    Friend WithEvents txtCharName As System.Windows.Forms.TextBox
    Friend WithEvents txtMugshot As System.Windows.Forms.TextBox
    Friend WithEvents lblMugshot As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddEditAction As System.Windows.Forms.Button
    Friend WithEvents lblActionName As System.Windows.Forms.Label
End Class
