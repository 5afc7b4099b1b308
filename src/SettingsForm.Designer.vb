<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm))
        Me.SlideRefresh = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelRefesh = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SlideOffset = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelOffset = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonRefreshReset = New System.Windows.Forms.Button()
        Me.SlideVolume = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonOffsetReset = New System.Windows.Forms.Button()
        Me.ButtonVolumeReset = New System.Windows.Forms.Button()
        Me.ButtonInfo = New System.Windows.Forms.Button()
        Me.ButtonHelp = New System.Windows.Forms.Button()
        Me.LabelVolume = New System.Windows.Forms.Label()
        Me.ToolTipSettings = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComboBoxLanguage = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonCal = New System.Windows.Forms.Button()
        Me.ButtonFactoryReset = New System.Windows.Forms.Button()
        CType(Me.SlideRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SlideRefresh
        '
        Me.SlideRefresh.CoercionInterval = 25.0R
        Me.SlideRefresh.CoercionIntervalBase = 25.0R
        Me.SlideRefresh.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideRefresh.Location = New System.Drawing.Point(53, 43)
        Me.SlideRefresh.Name = "SlideRefresh"
        Me.SlideRefresh.Range = New NationalInstruments.UI.Range(100.0R, 500.0R)
        Me.SlideRefresh.Size = New System.Drawing.Size(54, 152)
        Me.SlideRefresh.TabIndex = 0
        Me.SlideRefresh.Value = 100.0R
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Refresh Rate"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRefesh
        '
        Me.LabelRefesh.AutoSize = True
        Me.LabelRefesh.BackColor = System.Drawing.Color.Transparent
        Me.LabelRefesh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRefesh.Location = New System.Drawing.Point(56, 198)
        Me.LabelRefesh.Name = "LabelRefesh"
        Me.LabelRefesh.Size = New System.Drawing.Size(35, 18)
        Me.LabelRefesh.TabIndex = 2
        Me.LabelRefesh.Text = "100"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(86, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ms"
        '
        'SlideOffset
        '
        Me.SlideOffset.CoercionInterval = 5.0R
        Me.SlideOffset.CoercionIntervalBase = 5.0R
        Me.SlideOffset.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideOffset.Location = New System.Drawing.Point(209, 43)
        Me.SlideOffset.Name = "SlideOffset"
        Me.SlideOffset.Range = New NationalInstruments.UI.Range(-120.0R, 120.0R)
        Me.SlideOffset.Size = New System.Drawing.Size(54, 152)
        Me.SlideOffset.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(238, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Offset"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelOffset
        '
        Me.LabelOffset.AutoSize = True
        Me.LabelOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOffset.Location = New System.Drawing.Point(216, 198)
        Me.LabelOffset.Name = "LabelOffset"
        Me.LabelOffset.Size = New System.Drawing.Size(17, 18)
        Me.LabelOffset.TabIndex = 6
        Me.LabelOffset.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(249, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 18)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "dB"
        '
        'ButtonRefreshReset
        '
        Me.ButtonRefreshReset.Image = CType(resources.GetObject("ButtonRefreshReset.Image"), System.Drawing.Image)
        Me.ButtonRefreshReset.Location = New System.Drawing.Point(103, 53)
        Me.ButtonRefreshReset.Name = "ButtonRefreshReset"
        Me.ButtonRefreshReset.Size = New System.Drawing.Size(44, 46)
        Me.ButtonRefreshReset.TabIndex = 8
        Me.ButtonRefreshReset.UseVisualStyleBackColor = True
        '
        'SlideVolume
        '
        Me.SlideVolume.CoercionIntervalBase = 1.0R
        Me.SlideVolume.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideVolume.Location = New System.Drawing.Point(362, 43)
        Me.SlideVolume.Name = "SlideVolume"
        Me.SlideVolume.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        Me.SlideVolume.Size = New System.Drawing.Size(54, 152)
        Me.SlideVolume.TabIndex = 9
        Me.SlideVolume.Value = 50.0R
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(390, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Volume"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonOffsetReset
        '
        Me.ButtonOffsetReset.Image = CType(resources.GetObject("ButtonOffsetReset.Image"), System.Drawing.Image)
        Me.ButtonOffsetReset.Location = New System.Drawing.Point(268, 53)
        Me.ButtonOffsetReset.Name = "ButtonOffsetReset"
        Me.ButtonOffsetReset.Size = New System.Drawing.Size(44, 46)
        Me.ButtonOffsetReset.TabIndex = 11
        Me.ButtonOffsetReset.UseVisualStyleBackColor = True
        '
        'ButtonVolumeReset
        '
        Me.ButtonVolumeReset.Image = CType(resources.GetObject("ButtonVolumeReset.Image"), System.Drawing.Image)
        Me.ButtonVolumeReset.Location = New System.Drawing.Point(422, 53)
        Me.ButtonVolumeReset.Name = "ButtonVolumeReset"
        Me.ButtonVolumeReset.Size = New System.Drawing.Size(44, 46)
        Me.ButtonVolumeReset.TabIndex = 12
        Me.ButtonVolumeReset.UseVisualStyleBackColor = True
        '
        'ButtonInfo
        '
        Me.ButtonInfo.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInfo.Image = CType(resources.GetObject("ButtonInfo.Image"), System.Drawing.Image)
        Me.ButtonInfo.Location = New System.Drawing.Point(375, 250)
        Me.ButtonInfo.Name = "ButtonInfo"
        Me.ButtonInfo.Size = New System.Drawing.Size(108, 43)
        Me.ButtonInfo.TabIndex = 14
        Me.ButtonInfo.UseVisualStyleBackColor = True
        '
        'ButtonHelp
        '
        Me.ButtonHelp.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonHelp.Image = CType(resources.GetObject("ButtonHelp.Image"), System.Drawing.Image)
        Me.ButtonHelp.Location = New System.Drawing.Point(375, 316)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(108, 43)
        Me.ButtonHelp.TabIndex = 15
        Me.ButtonHelp.UseVisualStyleBackColor = True
        '
        'LabelVolume
        '
        Me.LabelVolume.AutoSize = True
        Me.LabelVolume.BackColor = System.Drawing.Color.Transparent
        Me.LabelVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVolume.Location = New System.Drawing.Point(384, 198)
        Me.LabelVolume.Name = "LabelVolume"
        Me.LabelVolume.Size = New System.Drawing.Size(26, 18)
        Me.LabelVolume.TabIndex = 16
        Me.LabelVolume.Text = "50"
        '
        'ToolTipSettings
        '
        Me.ToolTipSettings.AutomaticDelay = 250
        '
        'ComboBoxLanguage
        '
        Me.ComboBoxLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLanguage.FormattingEnabled = True
        Me.ComboBoxLanguage.Items.AddRange(New Object() {"English", "French", "German", "Spanish"})
        Me.ComboBoxLanguage.Location = New System.Drawing.Point(8, 262)
        Me.ComboBoxLanguage.Name = "ComboBoxLanguage"
        Me.ComboBoxLanguage.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxLanguage.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 243)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(391, 362)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Ver: 2020.07.14.2"
        '
        'ButtonCal
        '
        Me.ButtonCal.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonCal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonCal.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ButtonCal.Location = New System.Drawing.Point(196, 250)
        Me.ButtonCal.Name = "ButtonCal"
        Me.ButtonCal.Size = New System.Drawing.Size(127, 43)
        Me.ButtonCal.TabIndex = 20
        Me.ButtonCal.Text = "CALIBRATE"
        Me.ButtonCal.UseVisualStyleBackColor = True
        '
        'ButtonFactoryReset
        '
        Me.ButtonFactoryReset.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonFactoryReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFactoryReset.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ButtonFactoryReset.Location = New System.Drawing.Point(196, 313)
        Me.ButtonFactoryReset.Name = "ButtonFactoryReset"
        Me.ButtonFactoryReset.Size = New System.Drawing.Size(127, 46)
        Me.ButtonFactoryReset.TabIndex = 21
        Me.ButtonFactoryReset.Text = "CALIBRATION RESET"
        Me.ButtonFactoryReset.UseVisualStyleBackColor = True
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Windowsbackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(495, 381)
        Me.Controls.Add(Me.ButtonFactoryReset)
        Me.Controls.Add(Me.ButtonCal)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBoxLanguage)
        Me.Controls.Add(Me.LabelVolume)
        Me.Controls.Add(Me.ButtonHelp)
        Me.Controls.Add(Me.ButtonInfo)
        Me.Controls.Add(Me.ButtonVolumeReset)
        Me.Controls.Add(Me.ButtonOffsetReset)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SlideVolume)
        Me.Controls.Add(Me.ButtonRefreshReset)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelOffset)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SlideOffset)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelRefesh)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SlideRefresh)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        CType(Me.SlideRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SlideRefresh As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelRefesh As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SlideOffset As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelOffset As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonRefreshReset As System.Windows.Forms.Button
    Friend WithEvents SlideVolume As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonOffsetReset As System.Windows.Forms.Button
    Friend WithEvents ButtonVolumeReset As System.Windows.Forms.Button
    Friend WithEvents ButtonInfo As System.Windows.Forms.Button
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents LabelVolume As System.Windows.Forms.Label
    Friend WithEvents ToolTipSettings As System.Windows.Forms.ToolTip
    Friend WithEvents ComboBoxLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonCal As System.Windows.Forms.Button
    Friend WithEvents ButtonFactoryReset As System.Windows.Forms.Button
End Class
