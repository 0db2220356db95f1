<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_zlc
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_zlc))
        Me.btn_zoomUP = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rb_z100 = New System.Windows.Forms.RadioButton
        Me.rb_z200 = New System.Windows.Forms.RadioButton
        Me.rb_z255 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.tb_zoom = New System.Windows.Forms.TrackBar
        Me.tx_zoom = New System.Windows.Forms.TextBox
        Me.btn_zoomDW = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rb_f100 = New System.Windows.Forms.RadioButton
        Me.rb_f200 = New System.Windows.Forms.RadioButton
        Me.rb_f255 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.tb_focus = New System.Windows.Forms.TrackBar
        Me.tx_focus = New System.Windows.Forms.TextBox
        Me.btn_focusDW = New System.Windows.Forms.Button
        Me.btn_focusUP = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rb_i100 = New System.Windows.Forms.RadioButton
        Me.rb_i200 = New System.Windows.Forms.RadioButton
        Me.rb_i255 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.tb_iris = New System.Windows.Forms.TrackBar
        Me.tx_iris = New System.Windows.Forms.TextBox
        Me.btn_irisDW = New System.Windows.Forms.Button
        Me.btn_irisUP = New System.Windows.Forms.Button
        Me.COM = New PolledSerialPort(Me.components)
        Me.tx_comRes = New System.Windows.Forms.TextBox
        Me.tx_comSend = New System.Windows.Forms.TextBox
        Me.btn_send = New System.Windows.Forms.Button
        Me.cb_com = New System.Windows.Forms.ComboBox
        Me.btn_init = New System.Windows.Forms.Button
        Me.cb_delm = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.tb_zoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.tb_focus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.tb_iris, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_zoomUP
        '
        Me.btn_zoomUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn_zoomUP.ForeColor = System.Drawing.Color.White
        Me.btn_zoomUP.Location = New System.Drawing.Point(23, 309)
        Me.btn_zoomUP.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btn_zoomUP.Name = "btn_zoomUP"
        Me.btn_zoomUP.Size = New System.Drawing.Size(85, 60)
        Me.btn_zoomUP.TabIndex = 0
        Me.btn_zoomUP.Text = "▲"
        Me.btn_zoomUP.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_z100)
        Me.GroupBox1.Controls.Add(Me.rb_z200)
        Me.GroupBox1.Controls.Add(Me.rb_z255)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.tb_zoom)
        Me.GroupBox1.Controls.Add(Me.tx_zoom)
        Me.GroupBox1.Controls.Add(Me.btn_zoomDW)
        Me.GroupBox1.Controls.Add(Me.btn_zoomUP)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(14, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.GroupBox1.Size = New System.Drawing.Size(131, 556)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zoom"
        '
        'rb_z100
        '
        Me.rb_z100.AutoSize = True
        Me.rb_z100.Checked = True
        Me.rb_z100.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_z100.Location = New System.Drawing.Point(29, 525)
        Me.rb_z100.Name = "rb_z100"
        Me.rb_z100.Size = New System.Drawing.Size(47, 21)
        Me.rb_z100.TabIndex = 4
        Me.rb_z100.TabStop = True
        Me.rb_z100.Text = "100"
        Me.rb_z100.UseVisualStyleBackColor = True
        '
        'rb_z200
        '
        Me.rb_z200.AutoSize = True
        Me.rb_z200.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_z200.Location = New System.Drawing.Point(29, 501)
        Me.rb_z200.Name = "rb_z200"
        Me.rb_z200.Size = New System.Drawing.Size(47, 21)
        Me.rb_z200.TabIndex = 4
        Me.rb_z200.Text = "200"
        Me.rb_z200.UseVisualStyleBackColor = True
        '
        'rb_z255
        '
        Me.rb_z255.AutoSize = True
        Me.rb_z255.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_z255.Location = New System.Drawing.Point(29, 477)
        Me.rb_z255.Name = "rb_z255"
        Me.rb_z255.Size = New System.Drawing.Size(47, 21)
        Me.rb_z255.TabIndex = 4
        Me.rb_z255.Text = "255"
        Me.rb_z255.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 456)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "InchingSpeed"
        '
        'tb_zoom
        '
        Me.tb_zoom.LargeChange = 20
        Me.tb_zoom.Location = New System.Drawing.Point(43, 79)
        Me.tb_zoom.Maximum = 1000
        Me.tb_zoom.Name = "tb_zoom"
        Me.tb_zoom.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tb_zoom.Size = New System.Drawing.Size(45, 208)
        Me.tb_zoom.TabIndex = 2
        Me.tb_zoom.TickFrequency = 100
        Me.tb_zoom.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'tx_zoom
        '
        Me.tx_zoom.Location = New System.Drawing.Point(15, 33)
        Me.tx_zoom.Name = "tx_zoom"
        Me.tx_zoom.Size = New System.Drawing.Size(100, 31)
        Me.tx_zoom.TabIndex = 1
        Me.tx_zoom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_zoomDW
        '
        Me.btn_zoomDW.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn_zoomDW.ForeColor = System.Drawing.Color.White
        Me.btn_zoomDW.Location = New System.Drawing.Point(23, 381)
        Me.btn_zoomDW.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btn_zoomDW.Name = "btn_zoomDW"
        Me.btn_zoomDW.Size = New System.Drawing.Size(85, 60)
        Me.btn_zoomDW.TabIndex = 0
        Me.btn_zoomDW.Text = "▼"
        Me.btn_zoomDW.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb_f100)
        Me.GroupBox2.Controls.Add(Me.rb_f200)
        Me.GroupBox2.Controls.Add(Me.rb_f255)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.tb_focus)
        Me.GroupBox2.Controls.Add(Me.tx_focus)
        Me.GroupBox2.Controls.Add(Me.btn_focusDW)
        Me.GroupBox2.Controls.Add(Me.btn_focusUP)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(155, 15)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(131, 556)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Focus"
        '
        'rb_f100
        '
        Me.rb_f100.AutoSize = True
        Me.rb_f100.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_f100.Location = New System.Drawing.Point(29, 525)
        Me.rb_f100.Name = "rb_f100"
        Me.rb_f100.Size = New System.Drawing.Size(47, 21)
        Me.rb_f100.TabIndex = 6
        Me.rb_f100.Text = "100"
        Me.rb_f100.UseVisualStyleBackColor = True
        '
        'rb_f200
        '
        Me.rb_f200.AutoSize = True
        Me.rb_f200.Checked = True
        Me.rb_f200.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_f200.Location = New System.Drawing.Point(29, 501)
        Me.rb_f200.Name = "rb_f200"
        Me.rb_f200.Size = New System.Drawing.Size(47, 21)
        Me.rb_f200.TabIndex = 8
        Me.rb_f200.TabStop = True
        Me.rb_f200.Text = "200"
        Me.rb_f200.UseVisualStyleBackColor = True
        '
        'rb_f255
        '
        Me.rb_f255.AutoSize = True
        Me.rb_f255.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_f255.Location = New System.Drawing.Point(29, 477)
        Me.rb_f255.Name = "rb_f255"
        Me.rb_f255.Size = New System.Drawing.Size(47, 21)
        Me.rb_f255.TabIndex = 7
        Me.rb_f255.Text = "255"
        Me.rb_f255.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 456)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "InchingSpeed"
        '
        'tb_focus
        '
        Me.tb_focus.LargeChange = 20
        Me.tb_focus.Location = New System.Drawing.Point(43, 79)
        Me.tb_focus.Maximum = 1000
        Me.tb_focus.Name = "tb_focus"
        Me.tb_focus.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tb_focus.Size = New System.Drawing.Size(45, 208)
        Me.tb_focus.TabIndex = 2
        Me.tb_focus.TickFrequency = 100
        Me.tb_focus.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'tx_focus
        '
        Me.tx_focus.Location = New System.Drawing.Point(15, 33)
        Me.tx_focus.Name = "tx_focus"
        Me.tx_focus.Size = New System.Drawing.Size(100, 31)
        Me.tx_focus.TabIndex = 1
        Me.tx_focus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_focusDW
        '
        Me.btn_focusDW.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn_focusDW.ForeColor = System.Drawing.Color.White
        Me.btn_focusDW.Location = New System.Drawing.Point(23, 381)
        Me.btn_focusDW.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btn_focusDW.Name = "btn_focusDW"
        Me.btn_focusDW.Size = New System.Drawing.Size(85, 60)
        Me.btn_focusDW.TabIndex = 0
        Me.btn_focusDW.Text = "▼"
        Me.btn_focusDW.UseVisualStyleBackColor = False
        '
        'btn_focusUP
        '
        Me.btn_focusUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn_focusUP.ForeColor = System.Drawing.Color.White
        Me.btn_focusUP.Location = New System.Drawing.Point(23, 309)
        Me.btn_focusUP.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btn_focusUP.Name = "btn_focusUP"
        Me.btn_focusUP.Size = New System.Drawing.Size(85, 60)
        Me.btn_focusUP.TabIndex = 0
        Me.btn_focusUP.Text = "▲"
        Me.btn_focusUP.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rb_i100)
        Me.GroupBox3.Controls.Add(Me.rb_i200)
        Me.GroupBox3.Controls.Add(Me.rb_i255)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.tb_iris)
        Me.GroupBox3.Controls.Add(Me.tx_iris)
        Me.GroupBox3.Controls.Add(Me.btn_irisDW)
        Me.GroupBox3.Controls.Add(Me.btn_irisUP)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(296, 15)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.GroupBox3.Size = New System.Drawing.Size(131, 556)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Iris"
        '
        'rb_i100
        '
        Me.rb_i100.AutoSize = True
        Me.rb_i100.Checked = True
        Me.rb_i100.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_i100.Location = New System.Drawing.Point(29, 525)
        Me.rb_i100.Name = "rb_i100"
        Me.rb_i100.Size = New System.Drawing.Size(47, 21)
        Me.rb_i100.TabIndex = 6
        Me.rb_i100.TabStop = True
        Me.rb_i100.Text = "100"
        Me.rb_i100.UseVisualStyleBackColor = True
        '
        'rb_i200
        '
        Me.rb_i200.AutoSize = True
        Me.rb_i200.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_i200.Location = New System.Drawing.Point(29, 501)
        Me.rb_i200.Name = "rb_i200"
        Me.rb_i200.Size = New System.Drawing.Size(47, 21)
        Me.rb_i200.TabIndex = 8
        Me.rb_i200.Text = "200"
        Me.rb_i200.UseVisualStyleBackColor = True
        '
        'rb_i255
        '
        Me.rb_i255.AutoSize = True
        Me.rb_i255.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb_i255.Location = New System.Drawing.Point(29, 477)
        Me.rb_i255.Name = "rb_i255"
        Me.rb_i255.Size = New System.Drawing.Size(47, 21)
        Me.rb_i255.TabIndex = 7
        Me.rb_i255.Text = "255"
        Me.rb_i255.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 456)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "InchingSpeed"
        '
        'tb_iris
        '
        Me.tb_iris.LargeChange = 20
        Me.tb_iris.Location = New System.Drawing.Point(43, 79)
        Me.tb_iris.Maximum = 1000
        Me.tb_iris.Name = "tb_iris"
        Me.tb_iris.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tb_iris.Size = New System.Drawing.Size(45, 208)
        Me.tb_iris.TabIndex = 2
        Me.tb_iris.TickFrequency = 100
        Me.tb_iris.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'tx_iris
        '
        Me.tx_iris.Location = New System.Drawing.Point(15, 33)
        Me.tx_iris.Name = "tx_iris"
        Me.tx_iris.Size = New System.Drawing.Size(100, 31)
        Me.tx_iris.TabIndex = 1
        Me.tx_iris.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_irisDW
        '
        Me.btn_irisDW.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn_irisDW.ForeColor = System.Drawing.Color.White
        Me.btn_irisDW.Location = New System.Drawing.Point(23, 381)
        Me.btn_irisDW.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btn_irisDW.Name = "btn_irisDW"
        Me.btn_irisDW.Size = New System.Drawing.Size(85, 60)
        Me.btn_irisDW.TabIndex = 0
        Me.btn_irisDW.Text = "▼"
        Me.btn_irisDW.UseVisualStyleBackColor = False
        '
        'btn_irisUP
        '
        Me.btn_irisUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn_irisUP.ForeColor = System.Drawing.Color.White
        Me.btn_irisUP.Location = New System.Drawing.Point(23, 309)
        Me.btn_irisUP.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btn_irisUP.Name = "btn_irisUP"
        Me.btn_irisUP.Size = New System.Drawing.Size(85, 60)
        Me.btn_irisUP.TabIndex = 0
        Me.btn_irisUP.Text = "▲"
        Me.btn_irisUP.UseVisualStyleBackColor = False
        '
        'COM
        '
        '
        'tx_comRes
        '
        Me.tx_comRes.Location = New System.Drawing.Point(460, 111)
        Me.tx_comRes.Multiline = True
        Me.tx_comRes.Name = "tx_comRes"
        Me.tx_comRes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tx_comRes.Size = New System.Drawing.Size(370, 393)
        Me.tx_comRes.TabIndex = 2
        '
        'tx_comSend
        '
        Me.tx_comSend.Location = New System.Drawing.Point(460, 535)
        Me.tx_comSend.Name = "tx_comSend"
        Me.tx_comSend.Size = New System.Drawing.Size(305, 31)
        Me.tx_comSend.TabIndex = 3
        '
        'btn_send
        '
        Me.btn_send.Location = New System.Drawing.Point(771, 534)
        Me.btn_send.Name = "btn_send"
        Me.btn_send.Size = New System.Drawing.Size(59, 31)
        Me.btn_send.TabIndex = 4
        Me.btn_send.Text = "send"
        Me.btn_send.UseVisualStyleBackColor = True
        '
        'cb_com
        '
        Me.cb_com.FormattingEnabled = True
        Me.cb_com.Location = New System.Drawing.Point(460, 29)
        Me.cb_com.Name = "cb_com"
        Me.cb_com.Size = New System.Drawing.Size(370, 32)
        Me.cb_com.TabIndex = 5
        '
        'btn_init
        '
        Me.btn_init.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btn_init.ForeColor = System.Drawing.Color.White
        Me.btn_init.Location = New System.Drawing.Point(460, 67)
        Me.btn_init.Name = "btn_init"
        Me.btn_init.Size = New System.Drawing.Size(370, 38)
        Me.btn_init.TabIndex = 6
        Me.btn_init.Text = "Initialize"
        Me.btn_init.UseVisualStyleBackColor = False
        '
        'cb_delm
        '
        Me.cb_delm.AutoSize = True
        Me.cb_delm.Checked = True
        Me.cb_delm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_delm.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cb_delm.ForeColor = System.Drawing.Color.White
        Me.cb_delm.Location = New System.Drawing.Point(460, 510)
        Me.cb_delm.Name = "cb_delm"
        Me.cb_delm.Size = New System.Drawing.Size(89, 24)
        Me.cb_delm.TabIndex = 7
        Me.cb_delm.Text = "Add CRLF"
        Me.cb_delm.UseVisualStyleBackColor = True
        '
        'f_zlc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(842, 581)
        Me.Controls.Add(Me.cb_delm)
        Me.Controls.Add(Me.btn_init)
        Me.Controls.Add(Me.cb_com)
        Me.Controls.Add(Me.btn_send)
        Me.Controls.Add(Me.tx_comSend)
        Me.Controls.Add(Me.tx_comRes)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.MaximizeBox = False
        Me.Name = "f_zlc"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "ZLC"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tb_zoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.tb_focus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.tb_iris, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_zoomUP As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_zoom As System.Windows.Forms.TrackBar
    Friend WithEvents tx_zoom As System.Windows.Forms.TextBox
    Friend WithEvents btn_zoomDW As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_focus As System.Windows.Forms.TrackBar
    Friend WithEvents tx_focus As System.Windows.Forms.TextBox
    Friend WithEvents btn_focusDW As System.Windows.Forms.Button
    Friend WithEvents btn_focusUP As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_iris As System.Windows.Forms.TrackBar
    Friend WithEvents tx_iris As System.Windows.Forms.TextBox
    Friend WithEvents btn_irisDW As System.Windows.Forms.Button
    Friend WithEvents btn_irisUP As System.Windows.Forms.Button
    Friend WithEvents COM As PolledSerialPort
    Friend WithEvents tx_comRes As System.Windows.Forms.TextBox
    Friend WithEvents tx_comSend As System.Windows.Forms.TextBox
    Friend WithEvents btn_send As System.Windows.Forms.Button
    Friend WithEvents cb_com As System.Windows.Forms.ComboBox
    Friend WithEvents btn_init As System.Windows.Forms.Button
    Friend WithEvents cb_delm As System.Windows.Forms.CheckBox
    Friend WithEvents rb_z100 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_z200 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_z255 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb_f100 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_f200 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_f255 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rb_i100 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_i200 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_i255 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
