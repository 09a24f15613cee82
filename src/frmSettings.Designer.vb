<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboServo = New System.Windows.Forms.ComboBox
        Me.btnMax = New System.Windows.Forms.Button
        Me.btnMin = New System.Windows.Forms.Button
        Me.btnCent = New System.Windows.Forms.Button
        Me.btnHome = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDir = New System.Windows.Forms.Label
        Me.lblHome = New System.Windows.Forms.Label
        Me.lblCent = New System.Windows.Forms.Label
        Me.lblMin = New System.Windows.Forms.Label
        Me.lblMax = New System.Windows.Forms.Label
        Me.chkDir = New System.Windows.Forms.CheckBox
        Me.btnReset = New System.Windows.Forms.Button
        Me.chkDisable = New System.Windows.Forms.CheckBox
        Me.lblEnabled = New System.Windows.Forms.Label
        Me.sls = New System.Windows.Forms.TrackBar
        Me.btnRstOffset = New System.Windows.Forms.Button
        Me.C1 = New System.Windows.Forms.Button
        Me.cmbGroup = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnShowGroups = New System.Windows.Forms.Button
        Me.btnClrGroups = New System.Windows.Forms.Button
        CType(Me.sls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(31, 580)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "500"
        '
        'ComboServo
        '
        Me.ComboServo.FormattingEnabled = True
        Me.ComboServo.Items.AddRange(New Object() {"Servo 1", "Servo 2", "Servo 3", "Servo 4", "Servo 5", "Servo 6", "Servo 7", "Servo 8", "Servo 9", "Servo 10", "Servo 11", "Servo 12", "Servo 13", "Servo 14", "Servo 15", "Servo 16", "Servo 17", "Servo 18"})
        Me.ComboServo.Location = New System.Drawing.Point(103, 11)
        Me.ComboServo.Name = "ComboServo"
        Me.ComboServo.Size = New System.Drawing.Size(158, 21)
        Me.ComboServo.TabIndex = 2
        '
        'btnMax
        '
        Me.btnMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMax.ForeColor = System.Drawing.Color.Navy
        Me.btnMax.Location = New System.Drawing.Point(113, 85)
        Me.btnMax.Name = "btnMax"
        Me.btnMax.Size = New System.Drawing.Size(205, 43)
        Me.btnMax.TabIndex = 3
        Me.btnMax.Text = "Set Current Value to Maximum Movement"
        Me.btnMax.UseVisualStyleBackColor = True
        '
        'btnMin
        '
        Me.btnMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMin.ForeColor = System.Drawing.Color.Navy
        Me.btnMin.Location = New System.Drawing.Point(113, 158)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(205, 43)
        Me.btnMin.TabIndex = 4
        Me.btnMin.Text = "Set Current Value to Minimum Movement"
        Me.btnMin.UseVisualStyleBackColor = True
        '
        'btnCent
        '
        Me.btnCent.Enabled = False
        Me.btnCent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCent.ForeColor = System.Drawing.Color.Navy
        Me.btnCent.Location = New System.Drawing.Point(200, 231)
        Me.btnCent.Name = "btnCent"
        Me.btnCent.Size = New System.Drawing.Size(118, 49)
        Me.btnCent.TabIndex = 5
        Me.btnCent.Text = "Set Current Value to Center Position"
        Me.btnCent.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHome.ForeColor = System.Drawing.Color.Navy
        Me.btnHome.Location = New System.Drawing.Point(113, 310)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(205, 54)
        Me.btnHome.TabIndex = 6
        Me.btnHome.Text = "Set Current Value to Home Position (Local Only, Not saved to EEPROM)"
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(100, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 18)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Settings for Servo 1"
        '
        'lblDir
        '
        Me.lblDir.AutoSize = True
        Me.lblDir.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDir.Location = New System.Drawing.Point(100, 370)
        Me.lblDir.Name = "lblDir"
        Me.lblDir.Size = New System.Drawing.Size(90, 18)
        Me.lblDir.TabIndex = 9
        Me.lblDir.Text = "Direction : "
        '
        'lblHome
        '
        Me.lblHome.AutoSize = True
        Me.lblHome.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblHome.Location = New System.Drawing.Point(100, 285)
        Me.lblHome.Name = "lblHome"
        Me.lblHome.Size = New System.Drawing.Size(128, 18)
        Me.lblHome.TabIndex = 10
        Me.lblHome.Text = "Home Position : "
        '
        'lblCent
        '
        Me.lblCent.AutoSize = True
        Me.lblCent.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCent.Location = New System.Drawing.Point(100, 206)
        Me.lblCent.Name = "lblCent"
        Me.lblCent.Size = New System.Drawing.Size(136, 18)
        Me.lblCent.TabIndex = 11
        Me.lblCent.Text = "Center Position : "
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMin.Location = New System.Drawing.Point(100, 133)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(169, 18)
        Me.lblMin.TabIndex = 12
        Me.lblMin.Text = "Minimum Movement : "
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMax.Location = New System.Drawing.Point(100, 60)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(173, 18)
        Me.lblMax.TabIndex = 13
        Me.lblMax.Text = "Maximum Movement : "
        '
        'chkDir
        '
        Me.chkDir.AutoSize = True
        Me.chkDir.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkDir.Location = New System.Drawing.Point(164, 397)
        Me.chkDir.Name = "chkDir"
        Me.chkDir.Size = New System.Drawing.Size(162, 22)
        Me.chkDir.TabIndex = 14
        Me.chkDir.Text = "Reverse Direction"
        Me.chkDir.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnReset.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.ForeColor = System.Drawing.Color.Yellow
        Me.btnReset.Location = New System.Drawing.Point(113, 592)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(204, 33)
        Me.btnReset.TabIndex = 15
        Me.btnReset.Text = "Reset All Settings"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'chkDisable
        '
        Me.chkDisable.AutoSize = True
        Me.chkDisable.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkDisable.Location = New System.Drawing.Point(164, 451)
        Me.chkDisable.Name = "chkDisable"
        Me.chkDisable.Size = New System.Drawing.Size(83, 22)
        Me.chkDisable.TabIndex = 17
        Me.chkDisable.Text = "Disable"
        Me.chkDisable.UseVisualStyleBackColor = True
        '
        'lblEnabled
        '
        Me.lblEnabled.AutoSize = True
        Me.lblEnabled.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEnabled.Location = New System.Drawing.Point(100, 424)
        Me.lblEnabled.Name = "lblEnabled"
        Me.lblEnabled.Size = New System.Drawing.Size(67, 18)
        Me.lblEnabled.TabIndex = 16
        Me.lblEnabled.Text = "Enabled"
        '
        'sls
        '
        Me.sls.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.sls.Location = New System.Drawing.Point(25, 12)
        Me.sls.Maximum = 2500
        Me.sls.Minimum = 500
        Me.sls.Name = "sls"
        Me.sls.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.sls.Size = New System.Drawing.Size(45, 558)
        Me.sls.TabIndex = 128
        Me.sls.TickFrequency = 100
        Me.sls.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sls.Value = 1500
        '
        'btnRstOffset
        '
        Me.btnRstOffset.Enabled = False
        Me.btnRstOffset.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRstOffset.ForeColor = System.Drawing.Color.Navy
        Me.btnRstOffset.Location = New System.Drawing.Point(113, 231)
        Me.btnRstOffset.Name = "btnRstOffset"
        Me.btnRstOffset.Size = New System.Drawing.Size(81, 49)
        Me.btnRstOffset.TabIndex = 129
        Me.btnRstOffset.Text = "Reset Offset For this servo"
        Me.btnRstOffset.UseVisualStyleBackColor = True
        '
        'C1
        '
        Me.C1.ForeColor = System.Drawing.Color.Purple
        Me.C1.Location = New System.Drawing.Point(25, 605)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(50, 20)
        Me.C1.TabIndex = 232
        Me.C1.Text = "Center"
        Me.C1.UseVisualStyleBackColor = True
        '
        'cmbGroup
        '
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Items.AddRange(New Object() {"None", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbGroup.Location = New System.Drawing.Point(113, 515)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(54, 21)
        Me.cmbGroup.TabIndex = 233
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(100, 492)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 18)
        Me.Label3.TabIndex = 234
        Me.Label3.Text = "Group"
        '
        'btnShowGroups
        '
        Me.btnShowGroups.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowGroups.ForeColor = System.Drawing.Color.Navy
        Me.btnShowGroups.Location = New System.Drawing.Point(173, 512)
        Me.btnShowGroups.Name = "btnShowGroups"
        Me.btnShowGroups.Size = New System.Drawing.Size(77, 34)
        Me.btnShowGroups.TabIndex = 235
        Me.btnShowGroups.Text = "Show Groups"
        Me.btnShowGroups.UseVisualStyleBackColor = True
        '
        'btnClrGroups
        '
        Me.btnClrGroups.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClrGroups.ForeColor = System.Drawing.Color.Navy
        Me.btnClrGroups.Location = New System.Drawing.Point(256, 512)
        Me.btnClrGroups.Name = "btnClrGroups"
        Me.btnClrGroups.Size = New System.Drawing.Size(77, 34)
        Me.btnClrGroups.TabIndex = 236
        Me.btnClrGroups.Text = "Clear Groups"
        Me.btnClrGroups.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(334, 632)
        Me.Controls.Add(Me.btnClrGroups)
        Me.Controls.Add(Me.btnShowGroups)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbGroup)
        Me.Controls.Add(Me.C1)
        Me.Controls.Add(Me.btnRstOffset)
        Me.Controls.Add(Me.sls)
        Me.Controls.Add(Me.chkDisable)
        Me.Controls.Add(Me.lblEnabled)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.chkDir)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.lblCent)
        Me.Controls.Add(Me.lblHome)
        Me.Controls.Add(Me.lblDir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.btnCent)
        Me.Controls.Add(Me.btnMin)
        Me.Controls.Add(Me.btnMax)
        Me.Controls.Add(Me.ComboServo)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Servo Settings"
        CType(Me.sls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboServo As System.Windows.Forms.ComboBox
    Friend WithEvents btnMax As System.Windows.Forms.Button
    Friend WithEvents btnMin As System.Windows.Forms.Button
    Friend WithEvents btnCent As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDir As System.Windows.Forms.Label
    Friend WithEvents lblHome As System.Windows.Forms.Label
    Friend WithEvents lblCent As System.Windows.Forms.Label
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents chkDir As System.Windows.Forms.CheckBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents chkDisable As System.Windows.Forms.CheckBox
    Friend WithEvents lblEnabled As System.Windows.Forms.Label
    Friend WithEvents sls As System.Windows.Forms.TrackBar
    Friend WithEvents btnRstOffset As System.Windows.Forms.Button
    Friend WithEvents C1 As System.Windows.Forms.Button
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnShowGroups As System.Windows.Forms.Button
    Friend WithEvents btnClrGroups As System.Windows.Forms.Button
End Class
