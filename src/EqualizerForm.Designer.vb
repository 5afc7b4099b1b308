<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EqualizerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EqualizerForm))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelBand1 = New System.Windows.Forms.Label()
        Me.SlideBand1 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelBand2 = New System.Windows.Forms.Label()
        Me.SlideBand2 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelBand3 = New System.Windows.Forms.Label()
        Me.SlideBand3 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelBand4 = New System.Windows.Forms.Label()
        Me.SlideBand4 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelBand5 = New System.Windows.Forms.Label()
        Me.SlideBand5 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelBand6 = New System.Windows.Forms.Label()
        Me.SlideBand6 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelBand7 = New System.Windows.Forms.Label()
        Me.SlideBand7 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelBand8 = New System.Windows.Forms.Label()
        Me.SlideBand8 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.SlideBand0 = New NationalInstruments.UI.WindowsForms.Slide()
        Me.LabelBand0 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.ToolTipSettings = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SlideBand1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideBand2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideBand3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideBand4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideBand5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideBand6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideBand7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideBand8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SlideBand0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "240Hz"
        '
        'LabelBand1
        '
        Me.LabelBand1.AutoSize = True
        Me.LabelBand1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand1.Location = New System.Drawing.Point(41, 174)
        Me.LabelBand1.Name = "LabelBand1"
        Me.LabelBand1.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand1.TabIndex = 6
        Me.LabelBand1.Text = "0"
        '
        'SlideBand1
        '
        Me.SlideBand1.CoercionIntervalBase = 1.0R
        Me.SlideBand1.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand1.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand1.Location = New System.Drawing.Point(14, 32)
        Me.SlideBand1.Name = "SlideBand1"
        Me.SlideBand1.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand1.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand1.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand1.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "455Hz"
        '
        'LabelBand2
        '
        Me.LabelBand2.AutoSize = True
        Me.LabelBand2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand2.Location = New System.Drawing.Point(41, 174)
        Me.LabelBand2.Name = "LabelBand2"
        Me.LabelBand2.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand2.TabIndex = 10
        Me.LabelBand2.Text = "0"
        '
        'SlideBand2
        '
        Me.SlideBand2.CoercionIntervalBase = 1.0R
        Me.SlideBand2.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand2.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand2.Location = New System.Drawing.Point(13, 32)
        Me.SlideBand2.Name = "SlideBand2"
        Me.SlideBand2.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand2.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand2.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand2.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(31, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "800Hz"
        '
        'LabelBand3
        '
        Me.LabelBand3.AutoSize = True
        Me.LabelBand3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand3.Location = New System.Drawing.Point(42, 174)
        Me.LabelBand3.Name = "LabelBand3"
        Me.LabelBand3.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand3.TabIndex = 14
        Me.LabelBand3.Text = "0"
        '
        'SlideBand3
        '
        Me.SlideBand3.CoercionIntervalBase = 1.0R
        Me.SlideBand3.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand3.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand3.Location = New System.Drawing.Point(14, 32)
        Me.SlideBand3.Name = "SlideBand3"
        Me.SlideBand3.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand3.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand3.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand3.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(22, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "2KHz"
        '
        'LabelBand4
        '
        Me.LabelBand4.AutoSize = True
        Me.LabelBand4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand4.Location = New System.Drawing.Point(35, 174)
        Me.LabelBand4.Name = "LabelBand4"
        Me.LabelBand4.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand4.TabIndex = 18
        Me.LabelBand4.Text = "0"
        '
        'SlideBand4
        '
        Me.SlideBand4.CoercionIntervalBase = 1.0R
        Me.SlideBand4.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand4.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand4.Location = New System.Drawing.Point(7, 32)
        Me.SlideBand4.Name = "SlideBand4"
        Me.SlideBand4.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand4.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand4.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand4.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(22, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "4.5KHz"
        '
        'LabelBand5
        '
        Me.LabelBand5.AutoSize = True
        Me.LabelBand5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand5.Location = New System.Drawing.Point(35, 174)
        Me.LabelBand5.Name = "LabelBand5"
        Me.LabelBand5.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand5.TabIndex = 22
        Me.LabelBand5.Text = "0"
        '
        'SlideBand5
        '
        Me.SlideBand5.CoercionIntervalBase = 1.0R
        Me.SlideBand5.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand5.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand5.Location = New System.Drawing.Point(8, 32)
        Me.SlideBand5.Name = "SlideBand5"
        Me.SlideBand5.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand5.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand5.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand5.TabIndex = 20
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(27, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "9KHz"
        '
        'LabelBand6
        '
        Me.LabelBand6.AutoSize = True
        Me.LabelBand6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand6.Location = New System.Drawing.Point(37, 174)
        Me.LabelBand6.Name = "LabelBand6"
        Me.LabelBand6.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand6.TabIndex = 26
        Me.LabelBand6.Text = "0"
        '
        'SlideBand6
        '
        Me.SlideBand6.CoercionIntervalBase = 1.0R
        Me.SlideBand6.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand6.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand6.Location = New System.Drawing.Point(10, 32)
        Me.SlideBand6.Name = "SlideBand6"
        Me.SlideBand6.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand6.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand6.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand6.TabIndex = 24
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(25, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 13)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "13KHz"
        '
        'LabelBand7
        '
        Me.LabelBand7.AutoSize = True
        Me.LabelBand7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand7.Location = New System.Drawing.Point(39, 174)
        Me.LabelBand7.Name = "LabelBand7"
        Me.LabelBand7.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand7.TabIndex = 30
        Me.LabelBand7.Text = "0"
        '
        'SlideBand7
        '
        Me.SlideBand7.CoercionIntervalBase = 1.0R
        Me.SlideBand7.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand7.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand7.Location = New System.Drawing.Point(10, 32)
        Me.SlideBand7.Name = "SlideBand7"
        Me.SlideBand7.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand7.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand7.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand7.TabIndex = 28
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(26, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 13)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "15KHz"
        '
        'LabelBand8
        '
        Me.LabelBand8.AutoSize = True
        Me.LabelBand8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand8.Location = New System.Drawing.Point(43, 174)
        Me.LabelBand8.Name = "LabelBand8"
        Me.LabelBand8.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand8.TabIndex = 34
        Me.LabelBand8.Text = "0"
        '
        'SlideBand8
        '
        Me.SlideBand8.CoercionIntervalBase = 1.0R
        Me.SlideBand8.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand8.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand8.Location = New System.Drawing.Point(14, 32)
        Me.SlideBand8.Name = "SlideBand8"
        Me.SlideBand8.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand8.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand8.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand8.TabIndex = 32
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.SlideBand0)
        Me.GroupBox1.Controls.Add(Me.LabelBand0)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Band 0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(30, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(43, 13)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "115Hz"
        '
        'SlideBand0
        '
        Me.SlideBand0.CoercionIntervalBase = 1.0R
        Me.SlideBand0.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideBand0.FillBackColor = System.Drawing.Color.Black
        Me.SlideBand0.Location = New System.Drawing.Point(14, 32)
        Me.SlideBand0.Name = "SlideBand0"
        Me.SlideBand0.PointerColor = System.Drawing.Color.Gray
        Me.SlideBand0.Range = New NationalInstruments.UI.Range(0.0R, 40.0R)
        Me.SlideBand0.Size = New System.Drawing.Size(55, 139)
        Me.SlideBand0.TabIndex = 37
        '
        'LabelBand0
        '
        Me.LabelBand0.AutoSize = True
        Me.LabelBand0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBand0.Location = New System.Drawing.Point(41, 174)
        Me.LabelBand0.Name = "LabelBand0"
        Me.LabelBand0.Size = New System.Drawing.Size(14, 13)
        Me.LabelBand0.TabIndex = 38
        Me.LabelBand0.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.SlideBand1)
        Me.GroupBox2.Controls.Add(Me.LabelBand1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(103, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Band 1"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.SlideBand2)
        Me.GroupBox3.Controls.Add(Me.LabelBand2)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(194, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Band 2"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.SlideBand3)
        Me.GroupBox4.Controls.Add(Me.LabelBand3)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Location = New System.Drawing.Point(285, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox4.TabIndex = 39
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Band 3"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.SlideBand4)
        Me.GroupBox5.Controls.Add(Me.LabelBand4)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Location = New System.Drawing.Point(376, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox5.TabIndex = 40
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Band 4"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.SlideBand5)
        Me.GroupBox6.Controls.Add(Me.LabelBand5)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Location = New System.Drawing.Point(46, 209)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox6.TabIndex = 41
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Band 5"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.SlideBand6)
        Me.GroupBox7.Controls.Add(Me.LabelBand6)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Location = New System.Drawing.Point(137, 209)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox7.TabIndex = 42
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Band 6"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.SlideBand7)
        Me.GroupBox8.Controls.Add(Me.LabelBand7)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Location = New System.Drawing.Point(228, 209)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox8.TabIndex = 43
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Band 7"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.SlideBand8)
        Me.GroupBox9.Controls.Add(Me.LabelBand8)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Location = New System.Drawing.Point(319, 209)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(85, 191)
        Me.GroupBox9.TabIndex = 44
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Band 8"
        '
        'ButtonReset
        '
        Me.ButtonReset.Image = CType(resources.GetObject("ButtonReset.Image"), System.Drawing.Image)
        Me.ButtonReset.Location = New System.Drawing.Point(417, 272)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(44, 46)
        Me.ButtonReset.TabIndex = 46
        Me.ButtonReset.UseVisualStyleBackColor = True
        '
        'ToolTipSettings
        '
        Me.ToolTipSettings.AutomaticDelay = 250
        '
        'EqualizerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Windowsbackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(476, 412)
        Me.Controls.Add(Me.ButtonReset)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EqualizerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Equalizer"
        CType(Me.SlideBand1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideBand2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideBand3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideBand4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideBand5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideBand6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideBand7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideBand8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.SlideBand0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelBand1 As System.Windows.Forms.Label
    Friend WithEvents SlideBand1 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelBand2 As System.Windows.Forms.Label
    Friend WithEvents SlideBand2 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelBand3 As System.Windows.Forms.Label
    Friend WithEvents SlideBand3 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LabelBand4 As System.Windows.Forms.Label
    Friend WithEvents SlideBand4 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelBand5 As System.Windows.Forms.Label
    Friend WithEvents SlideBand5 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LabelBand6 As System.Windows.Forms.Label
    Friend WithEvents SlideBand6 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LabelBand7 As System.Windows.Forms.Label
    Friend WithEvents SlideBand7 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelBand8 As System.Windows.Forms.Label
    Friend WithEvents SlideBand8 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents SlideBand0 As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents LabelBand0 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
    Friend WithEvents ToolTipSettings As System.Windows.Forms.ToolTip
End Class
