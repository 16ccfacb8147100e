<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Quiz_Master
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.lbl_count = New System.Windows.Forms.Label()
        Me.q4 = New System.Windows.Forms.RadioButton()
        Me.q3 = New System.Windows.Forms.RadioButton()
        Me.q2 = New System.Windows.Forms.RadioButton()
        Me.q1 = New System.Windows.Forms.RadioButton()
        Me.second = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_qno = New System.Windows.Forms.Label()
        Me.mint = New System.Windows.Forms.Label()
        Me.txt_question = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.quiz_background1
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.lbl_count)
        Me.GroupBox1.Controls.Add(Me.q4)
        Me.GroupBox1.Controls.Add(Me.q3)
        Me.GroupBox1.Controls.Add(Me.q2)
        Me.GroupBox1.Controls.Add(Me.q1)
        Me.GroupBox1.Controls.Add(Me.second)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbl_qno)
        Me.GroupBox1.Controls.Add(Me.mint)
        Me.GroupBox1.Controls.Add(Me.txt_question)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btn_next)
        Me.GroupBox1.Location = New System.Drawing.Point(57, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(912, 539)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(241, 494)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(211, 20)
        Me.TextBox4.TabIndex = 59
        Me.TextBox4.Text = "0"
        Me.TextBox4.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(15, 494)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(211, 20)
        Me.TextBox3.TabIndex = 58
        Me.TextBox3.Text = "0"
        Me.TextBox3.Visible = False
        '
        'lbl_count
        '
        Me.lbl_count.AutoSize = True
        Me.lbl_count.BackColor = System.Drawing.Color.Transparent
        Me.lbl_count.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_count.Location = New System.Drawing.Point(286, 459)
        Me.lbl_count.Name = "lbl_count"
        Me.lbl_count.Size = New System.Drawing.Size(99, 25)
        Me.lbl_count.TabIndex = 57
        Me.lbl_count.Text = "lbl_count"
        Me.lbl_count.Visible = False
        '
        'q4
        '
        Me.q4.AutoSize = True
        Me.q4.BackColor = System.Drawing.Color.Transparent
        Me.q4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q4.Location = New System.Drawing.Point(207, 355)
        Me.q4.Name = "q4"
        Me.q4.Size = New System.Drawing.Size(174, 30)
        Me.q4.TabIndex = 47
        Me.q4.Text = "RadioButton4"
        Me.q4.UseVisualStyleBackColor = False
        '
        'q3
        '
        Me.q3.AutoSize = True
        Me.q3.BackColor = System.Drawing.Color.Transparent
        Me.q3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3.Location = New System.Drawing.Point(207, 312)
        Me.q3.Name = "q3"
        Me.q3.Size = New System.Drawing.Size(174, 30)
        Me.q3.TabIndex = 46
        Me.q3.Text = "RadioButton3"
        Me.q3.UseVisualStyleBackColor = False
        '
        'q2
        '
        Me.q2.AutoSize = True
        Me.q2.BackColor = System.Drawing.Color.Transparent
        Me.q2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q2.Location = New System.Drawing.Point(207, 270)
        Me.q2.Name = "q2"
        Me.q2.Size = New System.Drawing.Size(174, 30)
        Me.q2.TabIndex = 45
        Me.q2.Text = "RadioButton2"
        Me.q2.UseVisualStyleBackColor = False
        '
        'q1
        '
        Me.q1.AutoSize = True
        Me.q1.BackColor = System.Drawing.Color.Transparent
        Me.q1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1.Location = New System.Drawing.Point(207, 228)
        Me.q1.Name = "q1"
        Me.q1.Size = New System.Drawing.Size(174, 30)
        Me.q1.TabIndex = 44
        Me.q1.Text = "RadioButton1"
        Me.q1.UseVisualStyleBackColor = False
        '
        'second
        '
        Me.second.AutoSize = True
        Me.second.BackColor = System.Drawing.Color.Transparent
        Me.second.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.second.ForeColor = System.Drawing.Color.Black
        Me.second.Location = New System.Drawing.Point(834, 264)
        Me.second.Name = "second"
        Me.second.Size = New System.Drawing.Size(36, 25)
        Me.second.TabIndex = 50
        Me.second.Text = "00"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(126, 459)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 56
        Me.TextBox2.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 1)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(49, 485)
        Me.ListBox1.TabIndex = 55
        Me.ListBox1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(180, 356)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 25)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "4."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(180, 315)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 25)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "3."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(180, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 25)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "2."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(180, 230)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 25)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "1."
        '
        'lbl_qno
        '
        Me.lbl_qno.AutoSize = True
        Me.lbl_qno.BackColor = System.Drawing.Color.Transparent
        Me.lbl_qno.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_qno.Location = New System.Drawing.Point(66, 122)
        Me.lbl_qno.Name = "lbl_qno"
        Me.lbl_qno.Size = New System.Drawing.Size(24, 25)
        Me.lbl_qno.TabIndex = 40
        Me.lbl_qno.Text = "L"
        '
        'mint
        '
        Me.mint.AutoSize = True
        Me.mint.BackColor = System.Drawing.Color.Transparent
        Me.mint.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mint.ForeColor = System.Drawing.Color.Black
        Me.mint.Location = New System.Drawing.Point(795, 264)
        Me.mint.Name = "mint"
        Me.mint.Size = New System.Drawing.Size(36, 25)
        Me.mint.TabIndex = 48
        Me.mint.Text = "00"
        '
        'txt_question
        '
        Me.txt_question.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txt_question.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_question.Location = New System.Drawing.Point(113, 118)
        Me.txt_question.Multiline = True
        Me.txt_question.Name = "txt_question"
        Me.txt_question.ReadOnly = True
        Me.txt_question.Size = New System.Drawing.Size(693, 76)
        Me.txt_question.TabIndex = 42
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(-1, 520)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(29, 20)
        Me.TextBox1.TabIndex = 41
        Me.TextBox1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(823, 262)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 25)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = ":"
        '
        'btn_next
        '
        Me.btn_next.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_next.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_next.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btn_next.Location = New System.Drawing.Point(389, 455)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(144, 44)
        Me.btn_next.TabIndex = 39
        Me.btn_next.Text = "Submit And Next"
        Me.btn_next.UseVisualStyleBackColor = False
        '
        'Quiz_Master
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BackgroundImage = My.Resources.Resources.background_winter
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1035, 692)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(130, 150)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Quiz_Master"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_qno As System.Windows.Forms.Label
    Friend WithEvents mint As System.Windows.Forms.Label
    Friend WithEvents q4 As System.Windows.Forms.RadioButton
    Friend WithEvents q3 As System.Windows.Forms.RadioButton
    Friend WithEvents q2 As System.Windows.Forms.RadioButton
    Friend WithEvents q1 As System.Windows.Forms.RadioButton
    Friend WithEvents txt_question As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents second As System.Windows.Forms.Label
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbl_count As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
End Class
