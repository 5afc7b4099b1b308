<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChannelsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChannelsForm))
        Me.TextBoxCH1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxCH2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCH3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCH4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCH5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCH6 = New System.Windows.Forms.TextBox()
        Me.ListBoxLoc = New System.Windows.Forms.ListBox()
        Me.ButtonF = New System.Windows.Forms.Button()
        Me.ButtonLF = New System.Windows.Forms.Button()
        Me.ButtonLR = New System.Windows.Forms.Button()
        Me.ButtonRF = New System.Windows.Forms.Button()
        Me.ButtonRR = New System.Windows.Forms.Button()
        Me.ButtonR = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.GroupBoxLocation = New System.Windows.Forms.GroupBox()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.GroupBoxLocation.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxCH1
        '
        Me.TextBoxCH1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBoxCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCH1.Location = New System.Drawing.Point(109, 91)
        Me.TextBoxCH1.Name = "TextBoxCH1"
        Me.TextBoxCH1.ReadOnly = True
        Me.TextBoxCH1.Size = New System.Drawing.Size(333, 23)
        Me.TextBoxCH1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Channel 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(10, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Channel 2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(10, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Channel 3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label4.Location = New System.Drawing.Point(10, 271)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 19)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Channel 4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(10, 335)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 19)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Channel 5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(10, 392)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 19)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Channel 6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxCH2
        '
        Me.TextBoxCH2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBoxCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCH2.Location = New System.Drawing.Point(109, 147)
        Me.TextBoxCH2.Name = "TextBoxCH2"
        Me.TextBoxCH2.ReadOnly = True
        Me.TextBoxCH2.Size = New System.Drawing.Size(333, 23)
        Me.TextBoxCH2.TabIndex = 8
        '
        'TextBoxCH3
        '
        Me.TextBoxCH3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBoxCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCH3.Location = New System.Drawing.Point(109, 208)
        Me.TextBoxCH3.Name = "TextBoxCH3"
        Me.TextBoxCH3.ReadOnly = True
        Me.TextBoxCH3.Size = New System.Drawing.Size(333, 23)
        Me.TextBoxCH3.TabIndex = 9
        '
        'TextBoxCH4
        '
        Me.TextBoxCH4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBoxCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCH4.Location = New System.Drawing.Point(109, 271)
        Me.TextBoxCH4.Name = "TextBoxCH4"
        Me.TextBoxCH4.ReadOnly = True
        Me.TextBoxCH4.Size = New System.Drawing.Size(333, 23)
        Me.TextBoxCH4.TabIndex = 10
        '
        'TextBoxCH5
        '
        Me.TextBoxCH5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBoxCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCH5.Location = New System.Drawing.Point(109, 335)
        Me.TextBoxCH5.Name = "TextBoxCH5"
        Me.TextBoxCH5.ReadOnly = True
        Me.TextBoxCH5.Size = New System.Drawing.Size(333, 23)
        Me.TextBoxCH5.TabIndex = 11
        '
        'TextBoxCH6
        '
        Me.TextBoxCH6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBoxCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCH6.Location = New System.Drawing.Point(109, 389)
        Me.TextBoxCH6.Name = "TextBoxCH6"
        Me.TextBoxCH6.ReadOnly = True
        Me.TextBoxCH6.Size = New System.Drawing.Size(333, 23)
        Me.TextBoxCH6.TabIndex = 12
        '
        'ListBoxLoc
        '
        Me.ListBoxLoc.FormattingEnabled = True
        Me.ListBoxLoc.Location = New System.Drawing.Point(54, 15)
        Me.ListBoxLoc.Name = "ListBoxLoc"
        Me.ListBoxLoc.Size = New System.Drawing.Size(245, 238)
        Me.ListBoxLoc.TabIndex = 20
        '
        'ButtonF
        '
        Me.ButtonF.Enabled = False
        Me.ButtonF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF.ForeColor = System.Drawing.Color.Black
        Me.ButtonF.Location = New System.Drawing.Point(153, 266)
        Me.ButtonF.Name = "ButtonF"
        Me.ButtonF.Size = New System.Drawing.Size(75, 23)
        Me.ButtonF.TabIndex = 21
        Me.ButtonF.Text = "Front"
        Me.ButtonF.UseVisualStyleBackColor = True
        '
        'ButtonLF
        '
        Me.ButtonLF.Enabled = False
        Me.ButtonLF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLF.Location = New System.Drawing.Point(6, 354)
        Me.ButtonLF.Name = "ButtonLF"
        Me.ButtonLF.Size = New System.Drawing.Size(110, 23)
        Me.ButtonLF.TabIndex = 22
        Me.ButtonLF.Text = "Left Fornt"
        Me.ButtonLF.UseVisualStyleBackColor = True
        '
        'ButtonLR
        '
        Me.ButtonLR.Enabled = False
        Me.ButtonLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLR.Location = New System.Drawing.Point(6, 442)
        Me.ButtonLR.Name = "ButtonLR"
        Me.ButtonLR.Size = New System.Drawing.Size(110, 23)
        Me.ButtonLR.TabIndex = 23
        Me.ButtonLR.Text = "Left Rear"
        Me.ButtonLR.UseVisualStyleBackColor = True
        '
        'ButtonRF
        '
        Me.ButtonRF.Enabled = False
        Me.ButtonRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRF.Location = New System.Drawing.Point(264, 354)
        Me.ButtonRF.Name = "ButtonRF"
        Me.ButtonRF.Size = New System.Drawing.Size(104, 23)
        Me.ButtonRF.TabIndex = 24
        Me.ButtonRF.Text = "Right Front"
        Me.ButtonRF.UseVisualStyleBackColor = True
        '
        'ButtonRR
        '
        Me.ButtonRR.Enabled = False
        Me.ButtonRR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRR.Location = New System.Drawing.Point(264, 442)
        Me.ButtonRR.Name = "ButtonRR"
        Me.ButtonRR.Size = New System.Drawing.Size(104, 23)
        Me.ButtonRR.TabIndex = 25
        Me.ButtonRR.Text = "Right Rear"
        Me.ButtonRR.UseVisualStyleBackColor = True
        '
        'ButtonR
        '
        Me.ButtonR.Enabled = False
        Me.ButtonR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonR.Location = New System.Drawing.Point(153, 512)
        Me.ButtonR.Name = "ButtonR"
        Me.ButtonR.Size = New System.Drawing.Size(75, 23)
        Me.ButtonR.TabIndex = 26
        Me.ButtonR.Text = "Rear"
        Me.ButtonR.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Enabled = False
        Me.ButtonCancel.Location = New System.Drawing.Point(41, 567)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 27
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.Enabled = False
        Me.ButtonOk.Location = New System.Drawing.Point(263, 567)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 28
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'GroupBoxLocation
        '
        Me.GroupBoxLocation.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxLocation.Controls.Add(Me.ButtonDelete)
        Me.GroupBoxLocation.Controls.Add(Me.PictureBox1)
        Me.GroupBoxLocation.Controls.Add(Me.ListBoxLoc)
        Me.GroupBoxLocation.Controls.Add(Me.ButtonCancel)
        Me.GroupBoxLocation.Controls.Add(Me.ButtonOk)
        Me.GroupBoxLocation.Controls.Add(Me.ButtonF)
        Me.GroupBoxLocation.Controls.Add(Me.ButtonLF)
        Me.GroupBoxLocation.Controls.Add(Me.ButtonR)
        Me.GroupBoxLocation.Controls.Add(Me.ButtonLR)
        Me.GroupBoxLocation.Controls.Add(Me.ButtonRR)
        Me.GroupBoxLocation.Controls.Add(Me.ButtonRF)
        Me.GroupBoxLocation.Enabled = False
        Me.GroupBoxLocation.Location = New System.Drawing.Point(448, 4)
        Me.GroupBoxLocation.Name = "GroupBoxLocation"
        Me.GroupBoxLocation.Size = New System.Drawing.Size(374, 609)
        Me.GroupBoxLocation.TabIndex = 29
        Me.GroupBoxLocation.TabStop = False
        Me.GroupBoxLocation.Text = "Locations"
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(300, 214)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(48, 23)
        Me.ButtonDelete.TabIndex = 30
        Me.ButtonDelete.Text = "Delete"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        Me.ButtonDelete.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.car_picture
        Me.PictureBox1.Location = New System.Drawing.Point(122, 295)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(136, 211)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(29, 583)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClear.TabIndex = 31
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ChannelsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Windowsbackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(834, 630)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.GroupBoxLocation)
        Me.Controls.Add(Me.TextBoxCH6)
        Me.Controls.Add(Me.TextBoxCH5)
        Me.Controls.Add(Me.TextBoxCH4)
        Me.Controls.Add(Me.TextBoxCH3)
        Me.Controls.Add(Me.TextBoxCH2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxCH1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChannelsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Channel Setup"
        Me.GroupBoxLocation.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxCH1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCH2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCH3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCH4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCH5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCH6 As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxLoc As System.Windows.Forms.ListBox
    Friend WithEvents ButtonF As System.Windows.Forms.Button
    Friend WithEvents ButtonLF As System.Windows.Forms.Button
    Friend WithEvents ButtonLR As System.Windows.Forms.Button
    Friend WithEvents ButtonRF As System.Windows.Forms.Button
    Friend WithEvents ButtonRR As System.Windows.Forms.Button
    Friend WithEvents ButtonR As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents GroupBoxLocation As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
End Class
