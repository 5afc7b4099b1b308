<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileListForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileListForm))
        Me.ListViewFile = New System.Windows.Forms.ListView()
        Me.ColumnHeaderFile = New System.Windows.Forms.ColumnHeader()
        Me.ButtonEmail = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonPlay = New System.Windows.Forms.Button()
        Me.ButtonFile = New System.Windows.Forms.Button()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListViewFile
        '
        Me.ListViewFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderFile})
        Me.ListViewFile.GridLines = True
        Me.ListViewFile.Location = New System.Drawing.Point(6, 12)
        Me.ListViewFile.MultiSelect = False
        Me.ListViewFile.Name = "ListViewFile"
        Me.ListViewFile.Size = New System.Drawing.Size(499, 182)
        Me.ListViewFile.TabIndex = 0
        Me.ListViewFile.UseCompatibleStateImageBehavior = False
        Me.ListViewFile.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderFile
        '
        Me.ColumnHeaderFile.Text = "File Name"
        Me.ColumnHeaderFile.Width = 495
        '
        'ButtonEmail
        '
        Me.ButtonEmail.Location = New System.Drawing.Point(12, 210)
        Me.ButtonEmail.Name = "ButtonEmail"
        Me.ButtonEmail.Size = New System.Drawing.Size(75, 23)
        Me.ButtonEmail.TabIndex = 1
        Me.ButtonEmail.Text = "Email"
        Me.ButtonEmail.UseVisualStyleBackColor = True
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(284, 210)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(75, 23)
        Me.ButtonDelete.TabIndex = 2
        Me.ButtonDelete.Text = "Delete"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        '
        'ButtonPlay
        '
        Me.ButtonPlay.Location = New System.Drawing.Point(93, 210)
        Me.ButtonPlay.Name = "ButtonPlay"
        Me.ButtonPlay.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPlay.TabIndex = 3
        Me.ButtonPlay.Text = "Play"
        Me.ButtonPlay.UseVisualStyleBackColor = True
        '
        'ButtonFile
        '
        Me.ButtonFile.Location = New System.Drawing.Point(174, 210)
        Me.ButtonFile.Name = "ButtonFile"
        Me.ButtonFile.Size = New System.Drawing.Size(104, 23)
        Me.ButtonFile.TabIndex = 4
        Me.ButtonFile.Text = "Edit File Name"
        Me.ButtonFile.UseVisualStyleBackColor = True
        '
        'ButtonExit
        '
        Me.ButtonExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonExit.Location = New System.Drawing.Point(430, 210)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(75, 23)
        Me.ButtonExit.TabIndex = 5
        Me.ButtonExit.Text = "Exit"
        Me.ButtonExit.UseVisualStyleBackColor = True
        '
        'FileListForm
        '
        Me.AcceptButton = Me.ButtonExit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Windowsbackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CancelButton = Me.ButtonExit
        Me.ClientSize = New System.Drawing.Size(517, 242)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonExit)
        Me.Controls.Add(Me.ButtonFile)
        Me.Controls.Add(Me.ButtonPlay)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonEmail)
        Me.Controls.Add(Me.ListViewFile)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FileListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "File List"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewFile As System.Windows.Forms.ListView
    Friend WithEvents ButtonEmail As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ColumnHeaderFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonPlay As System.Windows.Forms.Button
    Friend WithEvents ButtonFile As System.Windows.Forms.Button
    Friend WithEvents ButtonExit As System.Windows.Forms.Button
End Class
