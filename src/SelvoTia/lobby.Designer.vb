Namespace SelvoTia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lobby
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lobby))
        Me.btn_login = New System.Windows.Forms.Button()
        Me.btn_serial = New System.Windows.Forms.Button()
        Me.TXT_hwid = New System.Windows.Forms.Label()
        Me.TXT_hwid1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TXT_desktop = New System.Windows.Forms.Label()
        Me.TXT_versão = New System.Windows.Forms.Label()
        Me.TXT_att = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TXT_note = New System.Windows.Forms.TextBox()
        Me.BTN_closenote = New System.Windows.Forms.Button()
        Me.cmbLANGUAGE = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_login
        '
        Me.btn_login.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_login.Font = New System.Drawing.Font("Microsoft YaHei", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_login.ForeColor = System.Drawing.Color.White
        Me.btn_login.Location = New System.Drawing.Point(61, 176)
        Me.btn_login.Name = "btn_login"
        Me.btn_login.Size = New System.Drawing.Size(150, 51)
        Me.btn_login.TabIndex = 0
        Me.btn_login.Text = "LOGIN"
        Me.btn_login.UseVisualStyleBackColor = True
        '
        'btn_serial
        '
        Me.btn_serial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_serial.Font = New System.Drawing.Font("Microsoft YaHei", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_serial.ForeColor = System.Drawing.Color.White
        Me.btn_serial.Location = New System.Drawing.Point(61, 246)
        Me.btn_serial.Name = "btn_serial"
        Me.btn_serial.Size = New System.Drawing.Size(150, 51)
        Me.btn_serial.TabIndex = 1
        Me.btn_serial.Text = "COPY SERIAL"
        Me.btn_serial.UseVisualStyleBackColor = True
        '
        'TXT_hwid
        '
        Me.TXT_hwid.AutoSize = True
        Me.TXT_hwid.ForeColor = System.Drawing.Color.White
        Me.TXT_hwid.Location = New System.Drawing.Point(58, 265)
        Me.TXT_hwid.Name = "TXT_hwid"
        Me.TXT_hwid.Size = New System.Drawing.Size(0, 13)
        Me.TXT_hwid.TabIndex = 2
        '
        'TXT_hwid1
        '
        Me.TXT_hwid1.AutoSize = True
        Me.TXT_hwid1.Location = New System.Drawing.Point(219, 138)
        Me.TXT_hwid1.Name = "TXT_hwid1"
        Me.TXT_hwid1.Size = New System.Drawing.Size(43, 13)
        Me.TXT_hwid1.TabIndex = 3
        Me.TXT_hwid1.Text = "aaaaaa"
        Me.TXT_hwid1.Visible = False
        '
        'Timer1
        '
        '
        'TXT_desktop
        '
        Me.TXT_desktop.AutoSize = True
        Me.TXT_desktop.Location = New System.Drawing.Point(219, 160)
        Me.TXT_desktop.Name = "TXT_desktop"
        Me.TXT_desktop.Size = New System.Drawing.Size(25, 13)
        Me.TXT_desktop.TabIndex = 6
        Me.TXT_desktop.Text = "123"
        Me.TXT_desktop.Visible = False
        '
        'TXT_versão
        '
        Me.TXT_versão.AutoSize = True
        Me.TXT_versão.ForeColor = System.Drawing.Color.Transparent
        Me.TXT_versão.Location = New System.Drawing.Point(9, 412)
        Me.TXT_versão.Name = "TXT_versão"
        Me.TXT_versão.Size = New System.Drawing.Size(39, 13)
        Me.TXT_versão.TabIndex = 7
        Me.TXT_versão.Text = "Label1"
        '
        'TXT_att
        '
        Me.TXT_att.AutoSize = True
        Me.TXT_att.ForeColor = System.Drawing.Color.Red
        Me.TXT_att.Location = New System.Drawing.Point(9, 434)
        Me.TXT_att.Name = "TXT_att"
        Me.TXT_att.Size = New System.Drawing.Size(39, 13)
        Me.TXT_att.TabIndex = 8
        Me.TXT_att.Text = "Label1"
        Me.TXT_att.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-4, -3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(270, 135)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(217, 414)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(49, 33)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'TXT_note
        '
        Me.TXT_note.Location = New System.Drawing.Point(12, 150)
        Me.TXT_note.Multiline = True
        Me.TXT_note.Name = "TXT_note"
        Me.TXT_note.Size = New System.Drawing.Size(241, 297)
        Me.TXT_note.TabIndex = 12
        Me.TXT_note.Visible = False
        '
        'BTN_closenote
        '
        Me.BTN_closenote.BackColor = System.Drawing.Color.Red
        Me.BTN_closenote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_closenote.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_closenote.Location = New System.Drawing.Point(235, 134)
        Me.BTN_closenote.Name = "BTN_closenote"
        Me.BTN_closenote.Size = New System.Drawing.Size(18, 17)
        Me.BTN_closenote.TabIndex = 13
        Me.BTN_closenote.Text = "X"
        Me.BTN_closenote.UseVisualStyleBackColor = False
        Me.BTN_closenote.Visible = False
        '
        'cmbLANGUAGE
        '
        Me.cmbLANGUAGE.FormattingEnabled = True
        Me.cmbLANGUAGE.Items.AddRange(New Object() {"PT-BRASIL", "ING-INGLÊS"})
        Me.cmbLANGUAGE.Location = New System.Drawing.Point(61, 372)
        Me.cmbLANGUAGE.Name = "cmbLANGUAGE"
        Me.cmbLANGUAGE.Size = New System.Drawing.Size(151, 21)
        Me.cmbLANGUAGE.TabIndex = 14
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft YaHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(62, 316)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 51)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "CHECK UPDATE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lobby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.ClientSize = New System.Drawing.Size(265, 456)
        Me.Controls.Add(Me.BTN_closenote)
        Me.Controls.Add(Me.TXT_note)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TXT_att)
        Me.Controls.Add(Me.TXT_versão)
        Me.Controls.Add(Me.TXT_desktop)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TXT_hwid1)
        Me.Controls.Add(Me.TXT_hwid)
        Me.Controls.Add(Me.btn_serial)
        Me.Controls.Add(Me.btn_login)
        Me.Controls.Add(Me.cmbLANGUAGE)
        Me.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Name = "lobby"
        Me.ShowIcon = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_login As Button
    Friend WithEvents btn_serial As Button
    Friend WithEvents TXT_hwid As Label
    Friend WithEvents TXT_hwid1 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents TXT_desktop As Label
    Friend WithEvents TXT_versão As Label
    Friend WithEvents TXT_att As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents TXT_note As TextBox
    Friend WithEvents BTN_closenote As Button
    Friend WithEvents cmbLANGUAGE As ComboBox
    Friend WithEvents Button1 As Button
End Class
End Namespace
