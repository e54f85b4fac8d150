<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_crc16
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
        Me.txt_message = New System.Windows.Forms.TextBox()
        Me.btn_crc = New System.Windows.Forms.Button()
        Me.crc_process = New System.Windows.Forms.TextBox()
        Me.lbl_msg = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_msg_lenght = New System.Windows.Forms.Label()
        Me.lbl_crc = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_func = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt_message
        '
        Me.txt_message.Location = New System.Drawing.Point(89, 34)
        Me.txt_message.Name = "txt_message"
        Me.txt_message.Size = New System.Drawing.Size(274, 20)
        Me.txt_message.TabIndex = 0
        Me.txt_message.Text = "1103006B0003"
        '
        'btn_crc
        '
        Me.btn_crc.Location = New System.Drawing.Point(388, 34)
        Me.btn_crc.Name = "btn_crc"
        Me.btn_crc.Size = New System.Drawing.Size(73, 22)
        Me.btn_crc.TabIndex = 1
        Me.btn_crc.Text = "Find CRC"
        Me.btn_crc.UseVisualStyleBackColor = True
        '
        'crc_process
        '
        Me.crc_process.Location = New System.Drawing.Point(34, 119)
        Me.crc_process.Multiline = True
        Me.crc_process.Name = "crc_process"
        Me.crc_process.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.crc_process.Size = New System.Drawing.Size(379, 303)
        Me.crc_process.TabIndex = 2
        '
        'lbl_msg
        '
        Me.lbl_msg.AutoSize = True
        Me.lbl_msg.Location = New System.Drawing.Point(31, 34)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(52, 13)
        Me.lbl_msg.TabIndex = 3
        Me.lbl_msg.Text = "message:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "message bytes:"
        '
        'lbl_msg_lenght
        '
        Me.lbl_msg_lenght.AutoSize = True
        Me.lbl_msg_lenght.Location = New System.Drawing.Point(119, 57)
        Me.lbl_msg_lenght.Name = "lbl_msg_lenght"
        Me.lbl_msg_lenght.Size = New System.Drawing.Size(0, 13)
        Me.lbl_msg_lenght.TabIndex = 5
        '
        'lbl_crc
        '
        Me.lbl_crc.AutoSize = True
        Me.lbl_crc.Location = New System.Drawing.Point(119, 69)
        Me.lbl_crc.Name = "lbl_crc"
        Me.lbl_crc.Size = New System.Drawing.Size(0, 13)
        Me.lbl_crc.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(45, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "demo crc16:"
        '
        'lbl_func
        '
        Me.lbl_func.AutoSize = True
        Me.lbl_func.Location = New System.Drawing.Point(119, 82)
        Me.lbl_func.Name = "lbl_func"
        Me.lbl_func.Size = New System.Drawing.Size(0, 13)
        Me.lbl_func.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(39, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "fuction crc16:"
        '
        'frm_crc16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 450)
        Me.Controls.Add(Me.lbl_func)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_crc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_msg_lenght)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_msg)
        Me.Controls.Add(Me.crc_process)
        Me.Controls.Add(Me.btn_crc)
        Me.Controls.Add(Me.txt_message)
        Me.Name = "frm_crc16"
        Me.Text = "crc16 example"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_message As System.Windows.Forms.TextBox
    Friend WithEvents btn_crc As System.Windows.Forms.Button
    Friend WithEvents crc_process As System.Windows.Forms.TextBox
    Friend WithEvents lbl_msg As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_msg_lenght As System.Windows.Forms.Label
    Friend WithEvents lbl_crc As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_func As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
