<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Student_Registration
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
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbdistt = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_submit = New System.Windows.Forms.Button()
        Me.lbl_msg = New System.Windows.Forms.Label()
        Me.btn_startquiz = New System.Windows.Forms.Button()
        Me.txt_studentid = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_marks = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_cls = New System.Windows.Forms.Label()
        Me.lbl_stdname = New System.Windows.Forms.Label()
        Me.lbl_blkname = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_sclname = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_fname = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FontDialog1
        '
        Me.FontDialog1.Color = System.Drawing.SystemColors.ControlText
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.childrens_kids_background_template_29
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.cbdistt)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btn_submit)
        Me.GroupBox1.Controls.Add(Me.lbl_msg)
        Me.GroupBox1.Controls.Add(Me.btn_startquiz)
        Me.GroupBox1.Controls.Add(Me.txt_studentid)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(131, 101)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(547, 394)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'cbdistt
        '
        Me.cbdistt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbdistt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbdistt.FormattingEnabled = True
        Me.cbdistt.Items.AddRange(New Object() {"-Select-", "Amritsar", "Sangrur", "Ludhiana", "Patiala", "Jalandhar", "Moga", "Barnala"})
        Me.cbdistt.Location = New System.Drawing.Point(243, 146)
        Me.cbdistt.Name = "cbdistt"
        Me.cbdistt.Size = New System.Drawing.Size(150, 26)
        Me.cbdistt.TabIndex = 49
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(77, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 20)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "District Name"
        '
        'btn_submit
        '
        Me.btn_submit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_submit.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_submit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_submit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_submit.Location = New System.Drawing.Point(415, 180)
        Me.btn_submit.Name = "btn_submit"
        Me.btn_submit.Size = New System.Drawing.Size(80, 26)
        Me.btn_submit.TabIndex = 47
        Me.btn_submit.Text = "Submit"
        Me.btn_submit.UseVisualStyleBackColor = False
        '
        'lbl_msg
        '
        Me.lbl_msg.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_msg.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_msg.ForeColor = System.Drawing.Color.Red
        Me.lbl_msg.Location = New System.Drawing.Point(7, 338)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(237, 50)
        Me.lbl_msg.TabIndex = 46
        Me.lbl_msg.Text = "Student E-Punjab ID Mismatch"
        Me.lbl_msg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_startquiz
        '
        Me.btn_startquiz.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_startquiz.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_startquiz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_startquiz.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_startquiz.Location = New System.Drawing.Point(318, 328)
        Me.btn_startquiz.Name = "btn_startquiz"
        Me.btn_startquiz.Size = New System.Drawing.Size(195, 54)
        Me.btn_startquiz.TabIndex = 38
        Me.btn_startquiz.Text = "Start Quiz"
        Me.btn_startquiz.UseVisualStyleBackColor = False
        '
        'txt_studentid
        '
        Me.txt_studentid.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txt_studentid.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt_studentid.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txt_studentid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_studentid.Location = New System.Drawing.Point(243, 180)
        Me.txt_studentid.Name = "txt_studentid"
        Me.txt_studentid.Size = New System.Drawing.Size(150, 26)
        Me.txt_studentid.TabIndex = 39
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(19, 183)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 20)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Student E-Punjab ID"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox1.Image = My.Resources.Resources.student_reg1
        Me.PictureBox1.Location = New System.Drawing.Point(6, 63)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(230, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lbl_marks)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbl_cls)
        Me.Panel1.Controls.Add(Me.lbl_stdname)
        Me.Panel1.Controls.Add(Me.lbl_blkname)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbl_sclname)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lbl_fname)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(10, 215)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(531, 107)
        Me.Panel1.TabIndex = 59
        '
        'lbl_marks
        '
        Me.lbl_marks.AutoSize = True
        Me.lbl_marks.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_marks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_marks.ForeColor = System.Drawing.Color.Red
        Me.lbl_marks.Location = New System.Drawing.Point(457, 78)
        Me.lbl_marks.Name = "lbl_marks"
        Me.lbl_marks.Size = New System.Drawing.Size(29, 20)
        Me.lbl_marks.TabIndex = 60
        Me.lbl_marks.Text = "00"
        Me.ToolTip1.SetToolTip(Me.lbl_marks, "Block Level Marks")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(404, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 20)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Marks"
        Me.ToolTip1.SetToolTip(Me.Label1, "Block Level Marks")
        '
        'lbl_cls
        '
        Me.lbl_cls.AutoSize = True
        Me.lbl_cls.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_cls.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cls.ForeColor = System.Drawing.Color.Red
        Me.lbl_cls.Location = New System.Drawing.Point(456, 5)
        Me.lbl_cls.Name = "lbl_cls"
        Me.lbl_cls.Size = New System.Drawing.Size(29, 20)
        Me.lbl_cls.TabIndex = 58
        Me.lbl_cls.Text = "10"
        '
        'lbl_stdname
        '
        Me.lbl_stdname.AutoSize = True
        Me.lbl_stdname.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_stdname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_stdname.ForeColor = System.Drawing.Color.Red
        Me.lbl_stdname.Location = New System.Drawing.Point(140, 4)
        Me.lbl_stdname.Name = "lbl_stdname"
        Me.lbl_stdname.Size = New System.Drawing.Size(40, 20)
        Me.lbl_stdname.TabIndex = 54
        Me.lbl_stdname.Text = "test"
        '
        'lbl_blkname
        '
        Me.lbl_blkname.AutoSize = True
        Me.lbl_blkname.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_blkname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blkname.ForeColor = System.Drawing.Color.Red
        Me.lbl_blkname.Location = New System.Drawing.Point(140, 78)
        Me.lbl_blkname.Name = "lbl_blkname"
        Me.lbl_blkname.Size = New System.Drawing.Size(40, 20)
        Me.lbl_blkname.TabIndex = 57
        Me.lbl_blkname.Text = "test"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 20)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Student Name"
        '
        'lbl_sclname
        '
        Me.lbl_sclname.AutoSize = True
        Me.lbl_sclname.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_sclname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sclname.ForeColor = System.Drawing.Color.Red
        Me.lbl_sclname.Location = New System.Drawing.Point(140, 58)
        Me.lbl_sclname.Name = "lbl_sclname"
        Me.lbl_sclname.Size = New System.Drawing.Size(40, 20)
        Me.lbl_sclname.TabIndex = 56
        Me.lbl_sclname.Text = "test"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 20)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Father Name"
        '
        'lbl_fname
        '
        Me.lbl_fname.AutoSize = True
        Me.lbl_fname.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_fname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fname.ForeColor = System.Drawing.Color.Red
        Me.lbl_fname.Location = New System.Drawing.Point(140, 24)
        Me.lbl_fname.Name = "lbl_fname"
        Me.lbl_fname.Size = New System.Drawing.Size(40, 20)
        Me.lbl_fname.TabIndex = 55
        Me.lbl_fname.Text = "test"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(404, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 20)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Class"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 20)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Block"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 20)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "School Name"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'Student_Registration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BackgroundImage = My.Resources.Resources.background_winter
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(796, 596)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.MinimizeBox = False
        Me.Name = "Student_Registration"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_msg As System.Windows.Forms.Label
    Friend WithEvents btn_startquiz As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_studentid As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_submit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbdistt As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_blkname As System.Windows.Forms.Label
    Friend WithEvents lbl_sclname As System.Windows.Forms.Label
    Friend WithEvents lbl_fname As System.Windows.Forms.Label
    Friend WithEvents lbl_stdname As System.Windows.Forms.Label
    Friend WithEvents lbl_cls As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_marks As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
