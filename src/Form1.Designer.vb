<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCOM = New System.Windows.Forms.TextBox()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.UpDownRE = New System.Windows.Forms.NumericUpDown()
        Me.UpDownRD = New System.Windows.Forms.NumericUpDown()
        Me.btnEnviarUpDown = New System.Windows.Forms.Button()
        Me.btnInicializar = New System.Windows.Forms.Button()
        Me.btnFecharPorta = New System.Windows.Forms.Button()
        Me.btn_enable_timeout = New System.Windows.Forms.Button()
        Me.btn_disable_timeout = New System.Windows.Forms.Button()
        Me.btn_set_acceleration = New System.Windows.Forms.Button()
        Me.UpDownAcceleration = New System.Windows.Forms.NumericUpDown()
        Me.btn_set_mode = New System.Windows.Forms.Button()
        Me.UpDownMode = New System.Windows.Forms.NumericUpDown()
        Me.btn_get_speed_1 = New System.Windows.Forms.Button()
        Me.btn_get_speed_2 = New System.Windows.Forms.Button()
        Me.btn_get_encoder_1 = New System.Windows.Forms.Button()
        Me.btn_get_encoder_2 = New System.Windows.Forms.Button()
        Me.lbl_get_speed_1 = New System.Windows.Forms.Label()
        Me.lbl_get_speed_2 = New System.Windows.Forms.Label()
        Me.lbl_get_encoder_1 = New System.Windows.Forms.Label()
        Me.lbl_get_encoder_2 = New System.Windows.Forms.Label()
        Me.btn_get_encoders = New System.Windows.Forms.Button()
        Me.btn_reset_encoders = New System.Windows.Forms.Button()
        Me.btn_disable_regulator = New System.Windows.Forms.Button()
        Me.btn_enable_regulator = New System.Windows.Forms.Button()
        Me.btn_get_acceleration = New System.Windows.Forms.Button()
        Me.btn_get_volts = New System.Windows.Forms.Button()
        Me.btn_get_current_1 = New System.Windows.Forms.Button()
        Me.btn_get_current_2 = New System.Windows.Forms.Button()
        Me.btn_get_version = New System.Windows.Forms.Button()
        Me.btn_get_mode = New System.Windows.Forms.Button()
        Me.btn_get_vi = New System.Windows.Forms.Button()
        Me.lbl_get_volts = New System.Windows.Forms.Label()
        Me.lbl_get_current_1 = New System.Windows.Forms.Label()
        Me.lbl_get_current_2 = New System.Windows.Forms.Label()
        Me.lbl_get_version = New System.Windows.Forms.Label()
        Me.lbl_get_acceleration = New System.Windows.Forms.Label()
        Me.lbl_get_mode = New System.Windows.Forms.Label()
        CType(Me.UpDownRE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownRD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownAcceleration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "COM:"
        '
        'txtCOM
        '
        Me.txtCOM.Location = New System.Drawing.Point(59, 9)
        Me.txtCOM.Name = "txtCOM"
        Me.txtCOM.Size = New System.Drawing.Size(64, 20)
        Me.txtCOM.TabIndex = 6
        Me.txtCOM.Text = "COM18"
        Me.txtCOM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(15, 325)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(542, 37)
        Me.btnSair.TabIndex = 7
        Me.btnSair.Text = "SAIR"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'UpDownRE
        '
        Me.UpDownRE.Location = New System.Drawing.Point(140, 40)
        Me.UpDownRE.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.UpDownRE.Name = "UpDownRE"
        Me.UpDownRE.Size = New System.Drawing.Size(51, 20)
        Me.UpDownRE.TabIndex = 27
        Me.UpDownRE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDownRE.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.UpDownRE.Value = New Decimal(New Integer() {128, 0, 0, 0})
        '
        'UpDownRD
        '
        Me.UpDownRD.Location = New System.Drawing.Point(197, 40)
        Me.UpDownRD.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.UpDownRD.Name = "UpDownRD"
        Me.UpDownRD.Size = New System.Drawing.Size(51, 20)
        Me.UpDownRD.TabIndex = 28
        Me.UpDownRD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDownRD.Value = New Decimal(New Integer() {128, 0, 0, 0})
        '
        'btnEnviarUpDown
        '
        Me.btnEnviarUpDown.Location = New System.Drawing.Point(140, 69)
        Me.btnEnviarUpDown.Name = "btnEnviarUpDown"
        Me.btnEnviarUpDown.Size = New System.Drawing.Size(111, 23)
        Me.btnEnviarUpDown.TabIndex = 29
        Me.btnEnviarUpDown.Text = "Enviar Up Down"
        Me.btnEnviarUpDown.UseVisualStyleBackColor = True
        '
        'btnInicializar
        '
        Me.btnInicializar.Location = New System.Drawing.Point(140, 7)
        Me.btnInicializar.Name = "btnInicializar"
        Me.btnInicializar.Size = New System.Drawing.Size(111, 23)
        Me.btnInicializar.TabIndex = 31
        Me.btnInicializar.Text = "Abrir Porta"
        Me.btnInicializar.UseVisualStyleBackColor = True
        '
        'btnFecharPorta
        '
        Me.btnFecharPorta.Enabled = False
        Me.btnFecharPorta.Location = New System.Drawing.Point(257, 7)
        Me.btnFecharPorta.Name = "btnFecharPorta"
        Me.btnFecharPorta.Size = New System.Drawing.Size(111, 23)
        Me.btnFecharPorta.TabIndex = 38
        Me.btnFecharPorta.Text = "Fechar Porta"
        Me.btnFecharPorta.UseVisualStyleBackColor = True
        '
        'btn_enable_timeout
        '
        Me.btn_enable_timeout.Enabled = False
        Me.btn_enable_timeout.Location = New System.Drawing.Point(12, 40)
        Me.btn_enable_timeout.Name = "btn_enable_timeout"
        Me.btn_enable_timeout.Size = New System.Drawing.Size(111, 23)
        Me.btn_enable_timeout.TabIndex = 42
        Me.btn_enable_timeout.Text = "Enable Timeout"
        Me.btn_enable_timeout.UseVisualStyleBackColor = True
        '
        'btn_disable_timeout
        '
        Me.btn_disable_timeout.Location = New System.Drawing.Point(12, 69)
        Me.btn_disable_timeout.Name = "btn_disable_timeout"
        Me.btn_disable_timeout.Size = New System.Drawing.Size(111, 23)
        Me.btn_disable_timeout.TabIndex = 43
        Me.btn_disable_timeout.Text = "Disable Timeout"
        Me.btn_disable_timeout.UseVisualStyleBackColor = True
        '
        'btn_set_acceleration
        '
        Me.btn_set_acceleration.Location = New System.Drawing.Point(12, 98)
        Me.btn_set_acceleration.Name = "btn_set_acceleration"
        Me.btn_set_acceleration.Size = New System.Drawing.Size(111, 23)
        Me.btn_set_acceleration.TabIndex = 44
        Me.btn_set_acceleration.Text = "Set Acceleration"
        Me.btn_set_acceleration.UseVisualStyleBackColor = True
        '
        'UpDownAcceleration
        '
        Me.UpDownAcceleration.Location = New System.Drawing.Point(140, 101)
        Me.UpDownAcceleration.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.UpDownAcceleration.Name = "UpDownAcceleration"
        Me.UpDownAcceleration.Size = New System.Drawing.Size(51, 20)
        Me.UpDownAcceleration.TabIndex = 45
        Me.UpDownAcceleration.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'btn_set_mode
        '
        Me.btn_set_mode.Location = New System.Drawing.Point(12, 124)
        Me.btn_set_mode.Name = "btn_set_mode"
        Me.btn_set_mode.Size = New System.Drawing.Size(111, 23)
        Me.btn_set_mode.TabIndex = 46
        Me.btn_set_mode.Text = "Set Mode"
        Me.btn_set_mode.UseVisualStyleBackColor = True
        '
        'UpDownMode
        '
        Me.UpDownMode.Location = New System.Drawing.Point(140, 127)
        Me.UpDownMode.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.UpDownMode.Name = "UpDownMode"
        Me.UpDownMode.Size = New System.Drawing.Size(51, 20)
        Me.UpDownMode.TabIndex = 47
        '
        'btn_get_speed_1
        '
        Me.btn_get_speed_1.Location = New System.Drawing.Point(176, 171)
        Me.btn_get_speed_1.Name = "btn_get_speed_1"
        Me.btn_get_speed_1.Size = New System.Drawing.Size(88, 23)
        Me.btn_get_speed_1.TabIndex = 48
        Me.btn_get_speed_1.Text = "Get Speed 1"
        Me.btn_get_speed_1.UseVisualStyleBackColor = True
        '
        'btn_get_speed_2
        '
        Me.btn_get_speed_2.Location = New System.Drawing.Point(176, 210)
        Me.btn_get_speed_2.Name = "btn_get_speed_2"
        Me.btn_get_speed_2.Size = New System.Drawing.Size(88, 23)
        Me.btn_get_speed_2.TabIndex = 49
        Me.btn_get_speed_2.Text = "Get Speed 2"
        Me.btn_get_speed_2.UseVisualStyleBackColor = True
        '
        'btn_get_encoder_1
        '
        Me.btn_get_encoder_1.Location = New System.Drawing.Point(120, 255)
        Me.btn_get_encoder_1.Name = "btn_get_encoder_1"
        Me.btn_get_encoder_1.Size = New System.Drawing.Size(88, 23)
        Me.btn_get_encoder_1.TabIndex = 50
        Me.btn_get_encoder_1.Text = "Get Encoder 1"
        Me.btn_get_encoder_1.UseVisualStyleBackColor = True
        '
        'btn_get_encoder_2
        '
        Me.btn_get_encoder_2.Location = New System.Drawing.Point(120, 284)
        Me.btn_get_encoder_2.Name = "btn_get_encoder_2"
        Me.btn_get_encoder_2.Size = New System.Drawing.Size(88, 23)
        Me.btn_get_encoder_2.TabIndex = 51
        Me.btn_get_encoder_2.Text = "Get Encoder 2"
        Me.btn_get_encoder_2.UseVisualStyleBackColor = True
        '
        'lbl_get_speed_1
        '
        Me.lbl_get_speed_1.AutoSize = True
        Me.lbl_get_speed_1.Location = New System.Drawing.Point(14, 171)
        Me.lbl_get_speed_1.Name = "lbl_get_speed_1"
        Me.lbl_get_speed_1.Size = New System.Drawing.Size(47, 13)
        Me.lbl_get_speed_1.TabIndex = 52
        Me.lbl_get_speed_1.Text = "Speed 1"
        '
        'lbl_get_speed_2
        '
        Me.lbl_get_speed_2.AutoSize = True
        Me.lbl_get_speed_2.Location = New System.Drawing.Point(14, 210)
        Me.lbl_get_speed_2.Name = "lbl_get_speed_2"
        Me.lbl_get_speed_2.Size = New System.Drawing.Size(47, 13)
        Me.lbl_get_speed_2.TabIndex = 53
        Me.lbl_get_speed_2.Text = "Speed 2"
        '
        'lbl_get_encoder_1
        '
        Me.lbl_get_encoder_1.AutoSize = True
        Me.lbl_get_encoder_1.Location = New System.Drawing.Point(12, 260)
        Me.lbl_get_encoder_1.Name = "lbl_get_encoder_1"
        Me.lbl_get_encoder_1.Size = New System.Drawing.Size(56, 13)
        Me.lbl_get_encoder_1.TabIndex = 54
        Me.lbl_get_encoder_1.Text = "Encoder 1"
        '
        'lbl_get_encoder_2
        '
        Me.lbl_get_encoder_2.AutoSize = True
        Me.lbl_get_encoder_2.Location = New System.Drawing.Point(12, 298)
        Me.lbl_get_encoder_2.Name = "lbl_get_encoder_2"
        Me.lbl_get_encoder_2.Size = New System.Drawing.Size(56, 13)
        Me.lbl_get_encoder_2.TabIndex = 55
        Me.lbl_get_encoder_2.Text = "Encoder 2"
        '
        'btn_get_encoders
        '
        Me.btn_get_encoders.Location = New System.Drawing.Point(214, 284)
        Me.btn_get_encoders.Name = "btn_get_encoders"
        Me.btn_get_encoders.Size = New System.Drawing.Size(97, 23)
        Me.btn_get_encoders.TabIndex = 56
        Me.btn_get_encoders.Text = "Get Encoders"
        Me.btn_get_encoders.UseVisualStyleBackColor = True
        '
        'btn_reset_encoders
        '
        Me.btn_reset_encoders.Location = New System.Drawing.Point(214, 255)
        Me.btn_reset_encoders.Name = "btn_reset_encoders"
        Me.btn_reset_encoders.Size = New System.Drawing.Size(97, 23)
        Me.btn_reset_encoders.TabIndex = 57
        Me.btn_reset_encoders.Text = "Reset Encoders"
        Me.btn_reset_encoders.UseVisualStyleBackColor = True
        '
        'btn_disable_regulator
        '
        Me.btn_disable_regulator.Location = New System.Drawing.Point(449, 7)
        Me.btn_disable_regulator.Name = "btn_disable_regulator"
        Me.btn_disable_regulator.Size = New System.Drawing.Size(108, 23)
        Me.btn_disable_regulator.TabIndex = 58
        Me.btn_disable_regulator.Text = "Disable Regulator"
        Me.btn_disable_regulator.UseVisualStyleBackColor = True
        '
        'btn_enable_regulator
        '
        Me.btn_enable_regulator.Enabled = False
        Me.btn_enable_regulator.Location = New System.Drawing.Point(449, 39)
        Me.btn_enable_regulator.Name = "btn_enable_regulator"
        Me.btn_enable_regulator.Size = New System.Drawing.Size(108, 23)
        Me.btn_enable_regulator.TabIndex = 59
        Me.btn_enable_regulator.Text = "Enable Regulator"
        Me.btn_enable_regulator.UseVisualStyleBackColor = True
        '
        'btn_get_acceleration
        '
        Me.btn_get_acceleration.Location = New System.Drawing.Point(371, 255)
        Me.btn_get_acceleration.Name = "btn_get_acceleration"
        Me.btn_get_acceleration.Size = New System.Drawing.Size(94, 23)
        Me.btn_get_acceleration.TabIndex = 60
        Me.btn_get_acceleration.Text = "Get Acceleration"
        Me.btn_get_acceleration.UseVisualStyleBackColor = True
        '
        'btn_get_volts
        '
        Me.btn_get_volts.Location = New System.Drawing.Point(371, 112)
        Me.btn_get_volts.Name = "btn_get_volts"
        Me.btn_get_volts.Size = New System.Drawing.Size(94, 23)
        Me.btn_get_volts.TabIndex = 61
        Me.btn_get_volts.Text = "Get Volts"
        Me.btn_get_volts.UseVisualStyleBackColor = True
        '
        'btn_get_current_1
        '
        Me.btn_get_current_1.Location = New System.Drawing.Point(371, 140)
        Me.btn_get_current_1.Name = "btn_get_current_1"
        Me.btn_get_current_1.Size = New System.Drawing.Size(94, 23)
        Me.btn_get_current_1.TabIndex = 62
        Me.btn_get_current_1.Text = "Get Current 1"
        Me.btn_get_current_1.UseVisualStyleBackColor = True
        '
        'btn_get_current_2
        '
        Me.btn_get_current_2.Location = New System.Drawing.Point(371, 166)
        Me.btn_get_current_2.Name = "btn_get_current_2"
        Me.btn_get_current_2.Size = New System.Drawing.Size(94, 23)
        Me.btn_get_current_2.TabIndex = 63
        Me.btn_get_current_2.Text = "Get Current 2"
        Me.btn_get_current_2.UseVisualStyleBackColor = True
        '
        'btn_get_version
        '
        Me.btn_get_version.Location = New System.Drawing.Point(371, 226)
        Me.btn_get_version.Name = "btn_get_version"
        Me.btn_get_version.Size = New System.Drawing.Size(94, 23)
        Me.btn_get_version.TabIndex = 64
        Me.btn_get_version.Text = "Get Version"
        Me.btn_get_version.UseVisualStyleBackColor = True
        '
        'btn_get_mode
        '
        Me.btn_get_mode.Location = New System.Drawing.Point(371, 284)
        Me.btn_get_mode.Name = "btn_get_mode"
        Me.btn_get_mode.Size = New System.Drawing.Size(94, 23)
        Me.btn_get_mode.TabIndex = 65
        Me.btn_get_mode.Text = "Get Mode"
        Me.btn_get_mode.UseVisualStyleBackColor = True
        '
        'btn_get_vi
        '
        Me.btn_get_vi.Location = New System.Drawing.Point(371, 195)
        Me.btn_get_vi.Name = "btn_get_vi"
        Me.btn_get_vi.Size = New System.Drawing.Size(170, 23)
        Me.btn_get_vi.TabIndex = 66
        Me.btn_get_vi.Text = "GET Volts and Currents"
        Me.btn_get_vi.UseVisualStyleBackColor = True
        '
        'lbl_get_volts
        '
        Me.lbl_get_volts.AutoSize = True
        Me.lbl_get_volts.Location = New System.Drawing.Point(471, 117)
        Me.lbl_get_volts.Name = "lbl_get_volts"
        Me.lbl_get_volts.Size = New System.Drawing.Size(50, 13)
        Me.lbl_get_volts.TabIndex = 67
        Me.lbl_get_volts.Text = "Get Volts"
        '
        'lbl_get_current_1
        '
        Me.lbl_get_current_1.AutoSize = True
        Me.lbl_get_current_1.Location = New System.Drawing.Point(471, 145)
        Me.lbl_get_current_1.Name = "lbl_get_current_1"
        Me.lbl_get_current_1.Size = New System.Drawing.Size(70, 13)
        Me.lbl_get_current_1.TabIndex = 68
        Me.lbl_get_current_1.Text = "Get Current 1"
        '
        'lbl_get_current_2
        '
        Me.lbl_get_current_2.AutoSize = True
        Me.lbl_get_current_2.Location = New System.Drawing.Point(471, 172)
        Me.lbl_get_current_2.Name = "lbl_get_current_2"
        Me.lbl_get_current_2.Size = New System.Drawing.Size(70, 13)
        Me.lbl_get_current_2.TabIndex = 69
        Me.lbl_get_current_2.Text = "Get Current 2"
        '
        'lbl_get_version
        '
        Me.lbl_get_version.AutoSize = True
        Me.lbl_get_version.Location = New System.Drawing.Point(471, 231)
        Me.lbl_get_version.Name = "lbl_get_version"
        Me.lbl_get_version.Size = New System.Drawing.Size(62, 13)
        Me.lbl_get_version.TabIndex = 70
        Me.lbl_get_version.Text = "Get Version"
        '
        'lbl_get_acceleration
        '
        Me.lbl_get_acceleration.AutoSize = True
        Me.lbl_get_acceleration.Location = New System.Drawing.Point(471, 260)
        Me.lbl_get_acceleration.Name = "lbl_get_acceleration"
        Me.lbl_get_acceleration.Size = New System.Drawing.Size(86, 13)
        Me.lbl_get_acceleration.TabIndex = 71
        Me.lbl_get_acceleration.Text = "Get Acceleration"
        '
        'lbl_get_mode
        '
        Me.lbl_get_mode.AutoSize = True
        Me.lbl_get_mode.Location = New System.Drawing.Point(471, 289)
        Me.lbl_get_mode.Name = "lbl_get_mode"
        Me.lbl_get_mode.Size = New System.Drawing.Size(54, 13)
        Me.lbl_get_mode.TabIndex = 72
        Me.lbl_get_mode.Text = "Get Mode"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 374)
        Me.Controls.Add(Me.lbl_get_mode)
        Me.Controls.Add(Me.lbl_get_acceleration)
        Me.Controls.Add(Me.lbl_get_version)
        Me.Controls.Add(Me.lbl_get_current_2)
        Me.Controls.Add(Me.lbl_get_current_1)
        Me.Controls.Add(Me.lbl_get_volts)
        Me.Controls.Add(Me.btn_get_vi)
        Me.Controls.Add(Me.btn_get_mode)
        Me.Controls.Add(Me.btn_get_version)
        Me.Controls.Add(Me.btn_get_current_2)
        Me.Controls.Add(Me.btn_get_current_1)
        Me.Controls.Add(Me.btn_get_volts)
        Me.Controls.Add(Me.btn_get_acceleration)
        Me.Controls.Add(Me.btn_enable_regulator)
        Me.Controls.Add(Me.btn_disable_regulator)
        Me.Controls.Add(Me.btn_reset_encoders)
        Me.Controls.Add(Me.btn_get_encoders)
        Me.Controls.Add(Me.lbl_get_encoder_2)
        Me.Controls.Add(Me.lbl_get_encoder_1)
        Me.Controls.Add(Me.lbl_get_speed_2)
        Me.Controls.Add(Me.lbl_get_speed_1)
        Me.Controls.Add(Me.btn_get_encoder_2)
        Me.Controls.Add(Me.btn_get_encoder_1)
        Me.Controls.Add(Me.btn_get_speed_2)
        Me.Controls.Add(Me.btn_get_speed_1)
        Me.Controls.Add(Me.UpDownMode)
        Me.Controls.Add(Me.btn_set_mode)
        Me.Controls.Add(Me.UpDownAcceleration)
        Me.Controls.Add(Me.btn_set_acceleration)
        Me.Controls.Add(Me.btn_disable_timeout)
        Me.Controls.Add(Me.btn_enable_timeout)
        Me.Controls.Add(Me.btnFecharPorta)
        Me.Controls.Add(Me.btnInicializar)
        Me.Controls.Add(Me.btnEnviarUpDown)
        Me.Controls.Add(Me.UpDownRD)
        Me.Controls.Add(Me.UpDownRE)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.txtCOM)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "MD25 Board Test"
        CType(Me.UpDownRE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownRD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownAcceleration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCOM As System.Windows.Forms.TextBox
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents UpDownRE As System.Windows.Forms.NumericUpDown
    Friend WithEvents UpDownRD As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnEnviarUpDown As System.Windows.Forms.Button
    Friend WithEvents btnInicializar As System.Windows.Forms.Button
    Friend WithEvents btnFecharPorta As System.Windows.Forms.Button
    Friend WithEvents btn_enable_timeout As System.Windows.Forms.Button
    Friend WithEvents btn_disable_timeout As System.Windows.Forms.Button
    Friend WithEvents btn_set_acceleration As System.Windows.Forms.Button
    Friend WithEvents UpDownAcceleration As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn_set_mode As System.Windows.Forms.Button
    Friend WithEvents UpDownMode As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn_get_speed_1 As System.Windows.Forms.Button
    Friend WithEvents btn_get_speed_2 As System.Windows.Forms.Button
    Friend WithEvents btn_get_encoder_1 As System.Windows.Forms.Button
    Friend WithEvents btn_get_encoder_2 As System.Windows.Forms.Button
    Friend WithEvents lbl_get_speed_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_get_speed_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_get_encoder_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_get_encoder_2 As System.Windows.Forms.Label
    Friend WithEvents btn_get_encoders As System.Windows.Forms.Button
    Friend WithEvents btn_reset_encoders As System.Windows.Forms.Button
    Friend WithEvents btn_disable_regulator As System.Windows.Forms.Button
    Friend WithEvents btn_enable_regulator As System.Windows.Forms.Button
    Friend WithEvents btn_get_acceleration As System.Windows.Forms.Button
    Friend WithEvents btn_get_volts As System.Windows.Forms.Button
    Friend WithEvents btn_get_current_1 As System.Windows.Forms.Button
    Friend WithEvents btn_get_current_2 As System.Windows.Forms.Button
    Friend WithEvents btn_get_version As System.Windows.Forms.Button
    Friend WithEvents btn_get_mode As System.Windows.Forms.Button
    Friend WithEvents btn_get_vi As System.Windows.Forms.Button
    Friend WithEvents lbl_get_volts As System.Windows.Forms.Label
    Friend WithEvents lbl_get_current_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_get_current_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_get_version As System.Windows.Forms.Label
    Friend WithEvents lbl_get_acceleration As System.Windows.Forms.Label
    Friend WithEvents lbl_get_mode As System.Windows.Forms.Label

End Class
