<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Msg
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
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.btn_No = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Yes = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Location = New System.Drawing.Point(1, 125)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(29, 13)
        Me.LinkLabel1.TabIndex = 31
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Help"
        '
        'btn_No
        '
        Me.btn_No.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_No.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_No.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_No.Location = New System.Drawing.Point(425, 95)
        Me.btn_No.Name = "btn_No"
        Me.btn_No.Size = New System.Drawing.Size(93, 35)
        Me.btn_No.TabIndex = 30
        Me.btn_No.Text = "ਨਹੀਂ"
        Me.btn_No.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_No.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(25, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(475, 29)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "ਕੀ ਤੁਸੀਂ ਸਾਰੇ ਵਿਦਿਆਰਥੀਆਂ ਦਾ ਰਜ਼ਿਲਟ ਡਿਲੀਟ ਕਰਨਾ ਚਾਹੁੰ" & _
            "ਦੇ ਹੋ?"
        '
        'btn_Yes
        '
        Me.btn_Yes.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_Yes.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btn_Yes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Yes.Location = New System.Drawing.Point(321, 95)
        Me.btn_Yes.Name = "btn_Yes"
        Me.btn_Yes.Size = New System.Drawing.Size(93, 35)
        Me.btn_Yes.TabIndex = 28
        Me.btn_Yes.Text = "ਹਾਂ"
        Me.btn_Yes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Yes.UseVisualStyleBackColor = False
        '
        'Msg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Background_Kids
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(530, 142)
        Me.ControlBox = False
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.btn_No)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Yes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Msg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quiz Master"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_No As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Yes As System.Windows.Forms.Button
End Class
