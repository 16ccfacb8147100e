<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Typing_Tutor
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.second = New System.Windows.Forms.Label()
        Me.mint = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_pchar = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_x = New System.Windows.Forms.TextBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_sclname = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbl_input = New System.Windows.Forms.Label()
        Me.txt_input = New System.Windows.Forms.TextBox()
        Me.txt_para = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.second)
        Me.GroupBox1.Controls.Add(Me.mint)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl_pchar)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lbl_x)
        Me.GroupBox1.Controls.Add(Me.ListBox2)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbl_sclname)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.lbl_input)
        Me.GroupBox1.Controls.Add(Me.txt_input)
        Me.GroupBox1.Controls.Add(Me.txt_para)
        Me.GroupBox1.Location = New System.Drawing.Point(26, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(900, 557)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        '
        'second
        '
        Me.second.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.second.AutoSize = True
        Me.second.BackColor = System.Drawing.Color.Transparent
        Me.second.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.second.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.second.Location = New System.Drawing.Point(712, 30)
        Me.second.Name = "second"
        Me.second.Size = New System.Drawing.Size(36, 25)
        Me.second.TabIndex = 53
        Me.second.Text = "00"
        '
        'mint
        '
        Me.mint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.mint.AutoSize = True
        Me.mint.BackColor = System.Drawing.Color.Transparent
        Me.mint.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mint.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.mint.Location = New System.Drawing.Point(673, 30)
        Me.mint.Name = "mint"
        Me.mint.Size = New System.Drawing.Size(36, 25)
        Me.mint.TabIndex = 51
        Me.mint.Text = "00"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(701, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 25)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = ":"
        '
        'lbl_pchar
        '
        Me.lbl_pchar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_pchar.AutoSize = True
        Me.lbl_pchar.BackColor = System.Drawing.Color.Transparent
        Me.lbl_pchar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pchar.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_pchar.Location = New System.Drawing.Point(51, 42)
        Me.lbl_pchar.Name = "lbl_pchar"
        Me.lbl_pchar.Size = New System.Drawing.Size(27, 25)
        Me.lbl_pchar.TabIndex = 42
        Me.lbl_pchar.Text = "C"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(701, 528)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 25)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "MISTAKES : 0"
        '
        'lbl_x
        '
        Me.lbl_x.Location = New System.Drawing.Point(826, 511)
        Me.lbl_x.Multiline = True
        Me.lbl_x.Name = "lbl_x"
        Me.lbl_x.Size = New System.Drawing.Size(100, 70)
        Me.lbl_x.TabIndex = 40
        Me.lbl_x.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 20
        Me.ListBox2.Location = New System.Drawing.Point(784, 30)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(78, 444)
        Me.ListBox2.TabIndex = 38
        Me.ListBox2.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(868, 32)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(78, 444)
        Me.ListBox1.TabIndex = 37
        Me.ListBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("AnmolLipi", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(743, 530)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 51)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "L"
        Me.Label1.Visible = False
        '
        'lbl_sclname
        '
        Me.lbl_sclname.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_sclname.AutoSize = True
        Me.lbl_sclname.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sclname.Font = New System.Drawing.Font("Algerian", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sclname.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_sclname.Location = New System.Drawing.Point(301, 16)
        Me.lbl_sclname.Name = "lbl_sclname"
        Me.lbl_sclname.Size = New System.Drawing.Size(270, 45)
        Me.lbl_sclname.TabIndex = 35
        Me.lbl_sclname.Text = "Typing Test"
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(411, 528)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 37)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'lbl_input
        '
        Me.lbl_input.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_input.AutoSize = True
        Me.lbl_input.BackColor = System.Drawing.Color.Transparent
        Me.lbl_input.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_input.ForeColor = System.Drawing.Color.Black
        Me.lbl_input.Location = New System.Drawing.Point(51, 528)
        Me.lbl_input.Name = "lbl_input"
        Me.lbl_input.Size = New System.Drawing.Size(137, 25)
        Me.lbl_input.TabIndex = 33
        Me.lbl_input.Text = "CORRECT : 0"
        '
        'txt_input
        '
        Me.txt_input.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_input.Font = New System.Drawing.Font("AnmolLipi", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_input.Location = New System.Drawing.Point(53, 293)
        Me.txt_input.Multiline = True
        Me.txt_input.Name = "txt_input"
        Me.txt_input.Size = New System.Drawing.Size(793, 232)
        Me.txt_input.TabIndex = 32
        '
        'txt_para
        '
        Me.txt_para.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_para.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_para.Enabled = False
        Me.txt_para.Font = New System.Drawing.Font("AnmolLipi", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_para.Location = New System.Drawing.Point(53, 70)
        Me.txt_para.Name = "txt_para"
        Me.txt_para.ReadOnly = True
        Me.txt_para.Size = New System.Drawing.Size(793, 213)
        Me.txt_para.TabIndex = 39
        Me.txt_para.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Typing_Tutor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BackgroundImage = My.Resources.Resources.background_winter
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(960, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Typing_Tutor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_pchar As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_x As System.Windows.Forms.TextBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_sclname As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbl_input As System.Windows.Forms.Label
    Friend WithEvents txt_input As System.Windows.Forms.TextBox
    Friend WithEvents txt_para As System.Windows.Forms.RichTextBox
    Friend WithEvents second As System.Windows.Forms.Label
    Friend WithEvents mint As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
