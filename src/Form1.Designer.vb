<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnDeterminarConexion = New System.Windows.Forms.Button()
        Me.btnConectar = New System.Windows.Forms.Button()
        Me.btnRightOn = New System.Windows.Forms.Button()
        Me.cboPuertos = New System.Windows.Forms.ComboBox()
        Me.txtBufferIn = New System.Windows.Forms.TextBox()
        Me.tmrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.spPuertos = New System.IO.Ports.SerialPort(Me.components)
        Me.btnRightOff = New System.Windows.Forms.Button()
        Me.btnLeftOn = New System.Windows.Forms.Button()
        Me.btnLeftOff = New System.Windows.Forms.Button()
        Me.btnBackOn = New System.Windows.Forms.Button()
        Me.btnBackOff = New System.Windows.Forms.Button()
        Me.btnPlatformOn = New System.Windows.Forms.Button()
        Me.btnPlatformOff = New System.Windows.Forms.Button()
        Me.btnWarmOn = New System.Windows.Forms.Button()
        Me.btnWarmOff = New System.Windows.Forms.Button()
        Me.btnFanOn = New System.Windows.Forms.Button()
        Me.btnFanOff = New System.Windows.Forms.Button()
        Me.btnAccessory1On = New System.Windows.Forms.Button()
        Me.btnAccessory1Off = New System.Windows.Forms.Button()
        Me.btnAccessory2On = New System.Windows.Forms.Button()
        Me.btnAccessory2Off = New System.Windows.Forms.Button()
        Me.btnAllOn = New System.Windows.Forms.Button()
        Me.btnAllOff = New System.Windows.Forms.Button()
        Me.LogoRalmeBex = New System.Windows.Forms.PictureBox()
        CType(Me.LogoRalmeBex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDeterminarConexion
        '
        Me.btnDeterminarConexion.Location = New System.Drawing.Point(23, 510)
        Me.btnDeterminarConexion.Name = "btnDeterminarConexion"
        Me.btnDeterminarConexion.Size = New System.Drawing.Size(121, 23)
        Me.btnDeterminarConexion.TabIndex = 0
        Me.btnDeterminarConexion.Text = "Search Ports"
        Me.btnDeterminarConexion.UseVisualStyleBackColor = True
        '
        'btnConectar
        '
        Me.btnConectar.Location = New System.Drawing.Point(23, 550)
        Me.btnConectar.Name = "btnConectar"
        Me.btnConectar.Size = New System.Drawing.Size(121, 23)
        Me.btnConectar.TabIndex = 1
        Me.btnConectar.Text = "Connect"
        Me.btnConectar.UseVisualStyleBackColor = True
        '
        'btnRightOn
        '
        Me.btnRightOn.Location = New System.Drawing.Point(23, 120)
        Me.btnRightOn.Name = "btnRightOn"
        Me.btnRightOn.Size = New System.Drawing.Size(121, 23)
        Me.btnRightOn.TabIndex = 2
        Me.btnRightOn.Text = "Right On"
        Me.btnRightOn.UseVisualStyleBackColor = True
        '
        'cboPuertos
        '
        Me.cboPuertos.FormattingEnabled = True
        Me.cboPuertos.Location = New System.Drawing.Point(176, 510)
        Me.cboPuertos.Name = "cboPuertos"
        Me.cboPuertos.Size = New System.Drawing.Size(121, 21)
        Me.cboPuertos.TabIndex = 3
        '
        'txtBufferIn
        '
        Me.txtBufferIn.Location = New System.Drawing.Point(176, 550)
        Me.txtBufferIn.Name = "txtBufferIn"
        Me.txtBufferIn.Size = New System.Drawing.Size(121, 20)
        Me.txtBufferIn.TabIndex = 5
        '
        'tmrTimer
        '
        Me.tmrTimer.Interval = 10
        '
        'btnRightOff
        '
        Me.btnRightOff.Location = New System.Drawing.Point(176, 120)
        Me.btnRightOff.Name = "btnRightOff"
        Me.btnRightOff.Size = New System.Drawing.Size(121, 23)
        Me.btnRightOff.TabIndex = 6
        Me.btnRightOff.Text = "Right Off"
        Me.btnRightOff.UseVisualStyleBackColor = True
        '
        'btnLeftOn
        '
        Me.btnLeftOn.Location = New System.Drawing.Point(23, 160)
        Me.btnLeftOn.Name = "btnLeftOn"
        Me.btnLeftOn.Size = New System.Drawing.Size(121, 23)
        Me.btnLeftOn.TabIndex = 7
        Me.btnLeftOn.Text = "Left On"
        Me.btnLeftOn.UseVisualStyleBackColor = True
        '
        'btnLeftOff
        '
        Me.btnLeftOff.Location = New System.Drawing.Point(176, 160)
        Me.btnLeftOff.Name = "btnLeftOff"
        Me.btnLeftOff.Size = New System.Drawing.Size(121, 23)
        Me.btnLeftOff.TabIndex = 8
        Me.btnLeftOff.Text = "Left Off"
        Me.btnLeftOff.UseVisualStyleBackColor = True
        '
        'btnBackOn
        '
        Me.btnBackOn.Location = New System.Drawing.Point(23, 200)
        Me.btnBackOn.Name = "btnBackOn"
        Me.btnBackOn.Size = New System.Drawing.Size(121, 23)
        Me.btnBackOn.TabIndex = 9
        Me.btnBackOn.Text = "Back On"
        Me.btnBackOn.UseVisualStyleBackColor = True
        '
        'btnBackOff
        '
        Me.btnBackOff.Location = New System.Drawing.Point(176, 200)
        Me.btnBackOff.Name = "btnBackOff"
        Me.btnBackOff.Size = New System.Drawing.Size(121, 23)
        Me.btnBackOff.TabIndex = 10
        Me.btnBackOff.Text = "Back Off"
        Me.btnBackOff.UseVisualStyleBackColor = True
        '
        'btnPlatformOn
        '
        Me.btnPlatformOn.Location = New System.Drawing.Point(23, 240)
        Me.btnPlatformOn.Name = "btnPlatformOn"
        Me.btnPlatformOn.Size = New System.Drawing.Size(121, 23)
        Me.btnPlatformOn.TabIndex = 11
        Me.btnPlatformOn.Text = "Platform On"
        Me.btnPlatformOn.UseVisualStyleBackColor = True
        '
        'btnPlatformOff
        '
        Me.btnPlatformOff.Location = New System.Drawing.Point(176, 240)
        Me.btnPlatformOff.Name = "btnPlatformOff"
        Me.btnPlatformOff.Size = New System.Drawing.Size(121, 23)
        Me.btnPlatformOff.TabIndex = 12
        Me.btnPlatformOff.Text = "Platform Off"
        Me.btnPlatformOff.UseVisualStyleBackColor = True
        '
        'btnWarmOn
        '
        Me.btnWarmOn.Location = New System.Drawing.Point(23, 280)
        Me.btnWarmOn.Name = "btnWarmOn"
        Me.btnWarmOn.Size = New System.Drawing.Size(121, 23)
        Me.btnWarmOn.TabIndex = 13
        Me.btnWarmOn.Text = "Warm On"
        Me.btnWarmOn.UseVisualStyleBackColor = True
        '
        'btnWarmOff
        '
        Me.btnWarmOff.Location = New System.Drawing.Point(176, 280)
        Me.btnWarmOff.Name = "btnWarmOff"
        Me.btnWarmOff.Size = New System.Drawing.Size(121, 23)
        Me.btnWarmOff.TabIndex = 14
        Me.btnWarmOff.Text = "Warm Off"
        Me.btnWarmOff.UseVisualStyleBackColor = True
        '
        'btnFanOn
        '
        Me.btnFanOn.Location = New System.Drawing.Point(23, 320)
        Me.btnFanOn.Name = "btnFanOn"
        Me.btnFanOn.Size = New System.Drawing.Size(121, 23)
        Me.btnFanOn.TabIndex = 15
        Me.btnFanOn.Text = "Fan On"
        Me.btnFanOn.UseVisualStyleBackColor = True
        '
        'btnFanOff
        '
        Me.btnFanOff.Location = New System.Drawing.Point(176, 320)
        Me.btnFanOff.Name = "btnFanOff"
        Me.btnFanOff.Size = New System.Drawing.Size(121, 23)
        Me.btnFanOff.TabIndex = 16
        Me.btnFanOff.Text = "Fan Off"
        Me.btnFanOff.UseVisualStyleBackColor = True
        '
        'btnAccessory1On
        '
        Me.btnAccessory1On.Location = New System.Drawing.Point(23, 360)
        Me.btnAccessory1On.Name = "btnAccessory1On"
        Me.btnAccessory1On.Size = New System.Drawing.Size(121, 23)
        Me.btnAccessory1On.TabIndex = 17
        Me.btnAccessory1On.Text = "Accessory 1 On"
        Me.btnAccessory1On.UseVisualStyleBackColor = True
        '
        'btnAccessory1Off
        '
        Me.btnAccessory1Off.Location = New System.Drawing.Point(176, 360)
        Me.btnAccessory1Off.Name = "btnAccessory1Off"
        Me.btnAccessory1Off.Size = New System.Drawing.Size(121, 23)
        Me.btnAccessory1Off.TabIndex = 18
        Me.btnAccessory1Off.Text = "Accessory 1 Off"
        Me.btnAccessory1Off.UseVisualStyleBackColor = True
        '
        'btnAccessory2On
        '
        Me.btnAccessory2On.Location = New System.Drawing.Point(23, 400)
        Me.btnAccessory2On.Name = "btnAccessory2On"
        Me.btnAccessory2On.Size = New System.Drawing.Size(121, 23)
        Me.btnAccessory2On.TabIndex = 19
        Me.btnAccessory2On.Text = "Accessory 2 On"
        Me.btnAccessory2On.UseVisualStyleBackColor = True
        '
        'btnAccessory2Off
        '
        Me.btnAccessory2Off.Location = New System.Drawing.Point(176, 400)
        Me.btnAccessory2Off.Name = "btnAccessory2Off"
        Me.btnAccessory2Off.Size = New System.Drawing.Size(121, 23)
        Me.btnAccessory2Off.TabIndex = 20
        Me.btnAccessory2Off.Text = "Accessory 2 Off"
        Me.btnAccessory2Off.UseVisualStyleBackColor = True
        '
        'btnAllOn
        '
        Me.btnAllOn.Location = New System.Drawing.Point(23, 460)
        Me.btnAllOn.Name = "btnAllOn"
        Me.btnAllOn.Size = New System.Drawing.Size(121, 23)
        Me.btnAllOn.TabIndex = 21
        Me.btnAllOn.Text = "All On"
        Me.btnAllOn.UseVisualStyleBackColor = True
        '
        'btnAllOff
        '
        Me.btnAllOff.Location = New System.Drawing.Point(176, 460)
        Me.btnAllOff.Name = "btnAllOff"
        Me.btnAllOff.Size = New System.Drawing.Size(121, 23)
        Me.btnAllOff.TabIndex = 22
        Me.btnAllOff.Text = "All Off"
        Me.btnAllOff.UseVisualStyleBackColor = True
        '
        'LogoRalmeBex
        '
        Me.LogoRalmeBex.Image = CType(resources.GetObject("LogoRalmeBex.Image"), System.Drawing.Image)
        Me.LogoRalmeBex.InitialImage = Nothing
        Me.LogoRalmeBex.Location = New System.Drawing.Point(59, 3)
        Me.LogoRalmeBex.Name = "LogoRalmeBex"
        Me.LogoRalmeBex.Size = New System.Drawing.Size(223, 99)
        Me.LogoRalmeBex.TabIndex = 23
        Me.LogoRalmeBex.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(320, 587)
        Me.Controls.Add(Me.LogoRalmeBex)
        Me.Controls.Add(Me.btnAllOff)
        Me.Controls.Add(Me.btnAllOn)
        Me.Controls.Add(Me.btnAccessory2Off)
        Me.Controls.Add(Me.btnAccessory2On)
        Me.Controls.Add(Me.btnAccessory1Off)
        Me.Controls.Add(Me.btnAccessory1On)
        Me.Controls.Add(Me.btnFanOff)
        Me.Controls.Add(Me.btnFanOn)
        Me.Controls.Add(Me.btnWarmOff)
        Me.Controls.Add(Me.btnWarmOn)
        Me.Controls.Add(Me.btnPlatformOff)
        Me.Controls.Add(Me.btnPlatformOn)
        Me.Controls.Add(Me.btnBackOff)
        Me.Controls.Add(Me.btnBackOn)
        Me.Controls.Add(Me.btnLeftOff)
        Me.Controls.Add(Me.btnLeftOn)
        Me.Controls.Add(Me.btnRightOff)
        Me.Controls.Add(Me.txtBufferIn)
        Me.Controls.Add(Me.cboPuertos)
        Me.Controls.Add(Me.btnRightOn)
        Me.Controls.Add(Me.btnConectar)
        Me.Controls.Add(Me.btnDeterminarConexion)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "   Remote Manager"
        CType(Me.LogoRalmeBex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDeterminarConexion As System.Windows.Forms.Button
    Friend WithEvents btnConectar As System.Windows.Forms.Button
    Friend WithEvents btnRightOn As System.Windows.Forms.Button
    Friend WithEvents cboPuertos As System.Windows.Forms.ComboBox
    Friend WithEvents txtBufferIn As System.Windows.Forms.TextBox
    Friend WithEvents spPuertos As System.IO.Ports.SerialPort
    Friend WithEvents btnRightOff As System.Windows.Forms.Button
    Friend WithEvents btnLeftOn As System.Windows.Forms.Button
    Friend WithEvents btnLeftOff As System.Windows.Forms.Button
    Friend WithEvents btnBackOn As System.Windows.Forms.Button
    Friend WithEvents btnBackOff As System.Windows.Forms.Button
    Friend WithEvents btnPlatformOn As System.Windows.Forms.Button
    Friend WithEvents btnPlatformOff As System.Windows.Forms.Button
    Friend WithEvents btnWarmOn As System.Windows.Forms.Button
    Friend WithEvents btnWarmOff As System.Windows.Forms.Button
    Friend WithEvents btnFanOn As System.Windows.Forms.Button
    Friend WithEvents btnFanOff As System.Windows.Forms.Button
    Friend WithEvents btnAccessory1On As System.Windows.Forms.Button
    Friend WithEvents btnAccessory1Off As System.Windows.Forms.Button
    Friend WithEvents btnAccessory2On As System.Windows.Forms.Button
    Friend WithEvents btnAccessory2Off As System.Windows.Forms.Button
    Friend WithEvents btnAllOn As System.Windows.Forms.Button
    Friend WithEvents btnAllOff As System.Windows.Forms.Button
    Friend WithEvents LogoRalmeBex As System.Windows.Forms.PictureBox
    Friend WithEvents tmrTimer As System.Windows.Forms.Timer

End Class
