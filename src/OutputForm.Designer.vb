<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputForm))
        Me.ComboBoxOutPutDevice = New System.Windows.Forms.ComboBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.TextBoxAudio = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ComboBoxOutPutDevice
        '
        Me.ComboBoxOutPutDevice.FormattingEnabled = True
        Me.ComboBoxOutPutDevice.Location = New System.Drawing.Point(33, 82)
        Me.ComboBoxOutPutDevice.Name = "ComboBoxOutPutDevice"
        Me.ComboBoxOutPutDevice.Size = New System.Drawing.Size(263, 21)
        Me.ComboBoxOutPutDevice.TabIndex = 4
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(103, 133)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(91, 23)
        Me.ButtonOK.TabIndex = 5
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'TextBoxAudio
        '
        Me.TextBoxAudio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAudio.Location = New System.Drawing.Point(7, 12)
        Me.TextBoxAudio.Multiline = True
        Me.TextBoxAudio.Name = "TextBoxAudio"
        Me.TextBoxAudio.ReadOnly = True
        Me.TextBoxAudio.Size = New System.Drawing.Size(323, 64)
        Me.TextBoxAudio.TabIndex = 6
        Me.TextBoxAudio.Text = "Choose audio output preference"
        Me.TextBoxAudio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OutputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 168)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxAudio)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ComboBoxOutPutDevice)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OutputForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxOutPutDevice As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxAudio As System.Windows.Forms.TextBox
End Class
