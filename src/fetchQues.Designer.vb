<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fetchQues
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
        Me.btn_chkques = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_chkques = New System.Windows.Forms.Label()
        Me.pb_arrow = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.pb_arrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_chkques
        '
        Me.btn_chkques.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_chkques.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_chkques.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_chkques.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_chkques.Location = New System.Drawing.Point(302, 74)
        Me.btn_chkques.Name = "btn_chkques"
        Me.btn_chkques.Size = New System.Drawing.Size(399, 54)
        Me.btn_chkques.TabIndex = 43
        Me.btn_chkques.Text = "Check Questions And Download"
        Me.btn_chkques.UseVisualStyleBackColor = False
        '
        'lbl_chkques
        '
        Me.lbl_chkques.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_chkques.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_chkques.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chkques.ForeColor = System.Drawing.Color.Red
        Me.lbl_chkques.Location = New System.Drawing.Point(124, 101)
        Me.lbl_chkques.Name = "lbl_chkques"
        Me.lbl_chkques.Size = New System.Drawing.Size(368, 50)
        Me.lbl_chkques.TabIndex = 52
        Me.lbl_chkques.Text = "Questions Are Ready!  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Now Click on ""Student Registrati" & _
    "on"""
        Me.lbl_chkques.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_arrow
        '
        Me.pb_arrow.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pb_arrow.Image = My.Resources.Resources.images
        Me.pb_arrow.Location = New System.Drawing.Point(479, 22)
        Me.pb_arrow.Name = "pb_arrow"
        Me.pb_arrow.Size = New System.Drawing.Size(60, 130)
        Me.pb_arrow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_arrow.TabIndex = 51
        Me.pb_arrow.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureBox3.Image = My.Resources.Resources.Processing
        Me.PictureBox3.Location = New System.Drawing.Point(388, 232)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(203, 116)
        Me.PictureBox3.TabIndex = 45
        Me.PictureBox3.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.men_drawing_students_desks_notebooks_teacher_board_white_background_77118_1920x1080
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Location = New System.Drawing.Point(139, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(700, 372)
        Me.GroupBox1.TabIndex = 50
        Me.GroupBox1.TabStop = False
        '
        'fetchQues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(966, 531)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_chkques)
        Me.Controls.Add(Me.pb_arrow)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.btn_chkques)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimizeBox = False
        Me.Name = "fetchQues"
        CType(Me.pb_arrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_chkques As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_arrow As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_chkques As System.Windows.Forms.Label
End Class
