<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailForm))
        Me.LabelFrom = New System.Windows.Forms.Label()
        Me.LabelTo = New System.Windows.Forms.Label()
        Me.TextBoxFrom = New System.Windows.Forms.TextBox()
        Me.TextBoxTo = New System.Windows.Forms.TextBox()
        Me.TextBoxSubject = New System.Windows.Forms.TextBox()
        Me.LabelSubject = New System.Windows.Forms.Label()
        Me.LabelAttachedFileName = New System.Windows.Forms.Label()
        Me.LabelAttchedFileName = New System.Windows.Forms.Label()
        Me.TextBoxBody = New System.Windows.Forms.TextBox()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelFrom
        '
        Me.LabelFrom.AutoSize = True
        Me.LabelFrom.BackColor = System.Drawing.Color.Transparent
        Me.LabelFrom.Location = New System.Drawing.Point(0, 37)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Size = New System.Drawing.Size(33, 13)
        Me.LabelFrom.TabIndex = 0
        Me.LabelFrom.Text = "From:"
        '
        'LabelTo
        '
        Me.LabelTo.AutoSize = True
        Me.LabelTo.BackColor = System.Drawing.Color.Transparent
        Me.LabelTo.Location = New System.Drawing.Point(0, 65)
        Me.LabelTo.Name = "LabelTo"
        Me.LabelTo.Size = New System.Drawing.Size(23, 13)
        Me.LabelTo.TabIndex = 1
        Me.LabelTo.Text = "To:"
        '
        'TextBoxFrom
        '
        Me.TextBoxFrom.Enabled = False
        Me.TextBoxFrom.Location = New System.Drawing.Point(71, 34)
        Me.TextBoxFrom.Name = "TextBoxFrom"
        Me.TextBoxFrom.Size = New System.Drawing.Size(388, 20)
        Me.TextBoxFrom.TabIndex = 2
        Me.TextBoxFrom.Text = "products@mailsender.example"
        '
        'TextBoxTo
        '
        Me.TextBoxTo.Location = New System.Drawing.Point(71, 65)
        Me.TextBoxTo.Name = "TextBoxTo"
        Me.TextBoxTo.Size = New System.Drawing.Size(388, 20)
        Me.TextBoxTo.TabIndex = 3
        '
        'TextBoxSubject
        '
        Me.TextBoxSubject.Location = New System.Drawing.Point(71, 100)
        Me.TextBoxSubject.Multiline = True
        Me.TextBoxSubject.Name = "TextBoxSubject"
        Me.TextBoxSubject.Size = New System.Drawing.Size(388, 20)
        Me.TextBoxSubject.TabIndex = 4
        '
        'LabelSubject
        '
        Me.LabelSubject.AutoSize = True
        Me.LabelSubject.BackColor = System.Drawing.Color.Transparent
        Me.LabelSubject.Location = New System.Drawing.Point(1, 103)
        Me.LabelSubject.Name = "LabelSubject"
        Me.LabelSubject.Size = New System.Drawing.Size(46, 13)
        Me.LabelSubject.TabIndex = 5
        Me.LabelSubject.Text = "Subject:"
        '
        'LabelAttachedFileName
        '
        Me.LabelAttachedFileName.AutoSize = True
        Me.LabelAttachedFileName.BackColor = System.Drawing.Color.Transparent
        Me.LabelAttachedFileName.Location = New System.Drawing.Point(0, 132)
        Me.LabelAttachedFileName.Name = "LabelAttachedFileName"
        Me.LabelAttachedFileName.Size = New System.Drawing.Size(103, 13)
        Me.LabelAttachedFileName.TabIndex = 6
        Me.LabelAttachedFileName.Text = "Attached File Name:"
        '
        'LabelAttchedFileName
        '
        Me.LabelAttchedFileName.AutoSize = True
        Me.LabelAttchedFileName.Location = New System.Drawing.Point(156, 132)
        Me.LabelAttchedFileName.Name = "LabelAttchedFileName"
        Me.LabelAttchedFileName.Size = New System.Drawing.Size(0, 13)
        Me.LabelAttchedFileName.TabIndex = 7
        '
        'TextBoxBody
        '
        Me.TextBoxBody.Location = New System.Drawing.Point(65, 164)
        Me.TextBoxBody.Multiline = True
        Me.TextBoxBody.Name = "TextBoxBody"
        Me.TextBoxBody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxBody.Size = New System.Drawing.Size(393, 85)
        Me.TextBoxBody.TabIndex = 9
        '
        'ButtonSend
        '
        Me.ButtonSend.AutoSize = True
        Me.ButtonSend.Location = New System.Drawing.Point(71, 268)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(67, 24)
        Me.ButtonSend.TabIndex = 10
        Me.ButtonSend.Text = "Send"
        Me.ButtonSend.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.AutoSize = True
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(365, 268)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(67, 24)
        Me.ButtonCancel.TabIndex = 11
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'EmailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.MainBackground
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(485, 304)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonSend)
        Me.Controls.Add(Me.TextBoxBody)
        Me.Controls.Add(Me.LabelAttchedFileName)
        Me.Controls.Add(Me.LabelAttachedFileName)
        Me.Controls.Add(Me.LabelSubject)
        Me.Controls.Add(Me.TextBoxSubject)
        Me.Controls.Add(Me.TextBoxTo)
        Me.Controls.Add(Me.TextBoxFrom)
        Me.Controls.Add(Me.LabelTo)
        Me.Controls.Add(Me.LabelFrom)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmailForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Email"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelFrom As System.Windows.Forms.Label
    Friend WithEvents LabelTo As System.Windows.Forms.Label
    Friend WithEvents TextBoxFrom As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSubject As System.Windows.Forms.TextBox
    Friend WithEvents LabelSubject As System.Windows.Forms.Label
    Friend WithEvents LabelAttachedFileName As System.Windows.Forms.Label
    Friend WithEvents LabelAttchedFileName As System.Windows.Forms.Label
    Friend WithEvents TextBoxBody As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSend As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
