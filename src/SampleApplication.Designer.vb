Namespace SampleApplication
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleApplication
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleApplication))
        Me.BarcodeControl1 = New TechnoRiver.BarcodeDeveloper.BarcodeControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BarcodeControl2 = New TechnoRiver.BarcodeDeveloper.BarcodeControl
        Me.BarcodeControl3 = New TechnoRiver.BarcodeDeveloper.BarcodeControl
        Me.BarcodeControl4 = New TechnoRiver.BarcodeDeveloper.BarcodeControl
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarcodeControl1
        '
        Me.BarcodeControl1.BackColor = System.Drawing.Color.White
        Me.BarcodeControl1.BarcodeData = "123456"
        Me.BarcodeControl1.BarcodeHeightInch = New Decimal(New Integer() {708, 0, 0, 196608})
        Me.BarcodeControl1.BarcodeHeightMilli = New Decimal(New Integer() {17992, 0, 0, 196608})
        Me.BarcodeControl1.BarcodeWidthInch = New Decimal(New Integer() {2417, 0, 0, 196608})
        Me.BarcodeControl1.BarcodeWidthMilli = New Decimal(New Integer() {61383, 0, 0, 196608})
        Me.BarcodeControl1.BarRatio = 3.0R
        Me.BarcodeControl1.BoundaryZoneXInch = New Decimal(New Integer() {104, 0, 0, 196608})
        Me.BarcodeControl1.BoundaryZoneXMilli = New Decimal(New Integer() {2646, 0, 0, 196608})
        Me.BarcodeControl1.BoundaryZoneYInch = New Decimal(New Integer() {69, 0, 0, 196608})
        Me.BarcodeControl1.BoundaryZoneYMilli = New Decimal(New Integer() {1764, 0, 0, 196608})
        Me.BarcodeControl1.ForeColor = System.Drawing.Color.Black
        Me.BarcodeControl1.Location = New System.Drawing.Point(376, 50)
        Me.BarcodeControl1.Name = "BarcodeControl1"
        Me.BarcodeControl1.NarrowBarWidthInch = New Decimal(New Integer() {14, 0, 0, 196608})
        Me.BarcodeControl1.NarrowBarWidthMilli = New Decimal(New Integer() {353, 0, 0, 196608})
        Me.BarcodeControl1.PreviousRotation = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeRotation.Angle0
        Me.BarcodeControl1.Size = New System.Drawing.Size(232, 68)
        Me.BarcodeControl1.TabIndex = 0
        Me.BarcodeControl1.TextDistanceInch = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BarcodeControl1.TextDistanceMilli = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BarcodeControl1.TextFilter = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(344, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Code 39 Barcode"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(344, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Code 39 ASCII Barcode"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(344, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "I2of5 (Interleaved 2 of 5)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(344, 320)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "ITF14 Barcode"
        '
        'BarcodeControl2
        '
        Me.BarcodeControl2.BackColor = System.Drawing.Color.White
        Me.BarcodeControl2.BarcodeData = "test"
        Me.BarcodeControl2.BarcodeHeightInch = New Decimal(New Integer() {708, 0, 0, 196608})
        Me.BarcodeControl2.BarcodeHeightMilli = New Decimal(New Integer() {17992, 0, 0, 196608})
        Me.BarcodeControl2.BarcodeWidthInch = New Decimal(New Integer() {2292, 0, 0, 196608})
        Me.BarcodeControl2.BarcodeWidthMilli = New Decimal(New Integer() {58208, 0, 0, 196608})
        Me.BarcodeControl2.BarRatio = 3.0R
        Me.BarcodeControl2.BoundaryZoneXInch = New Decimal(New Integer() {104, 0, 0, 196608})
        Me.BarcodeControl2.BoundaryZoneXMilli = New Decimal(New Integer() {2646, 0, 0, 196608})
        Me.BarcodeControl2.BoundaryZoneYInch = New Decimal(New Integer() {69, 0, 0, 196608})
        Me.BarcodeControl2.BoundaryZoneYMilli = New Decimal(New Integer() {1764, 0, 0, 196608})
        Me.BarcodeControl2.ForeColor = System.Drawing.Color.Black
        Me.BarcodeControl2.Location = New System.Drawing.Point(376, 144)
        Me.BarcodeControl2.Name = "BarcodeControl2"
        Me.BarcodeControl2.NarrowBarWidthInch = New Decimal(New Integer() {14, 0, 0, 196608})
        Me.BarcodeControl2.NarrowBarWidthMilli = New Decimal(New Integer() {353, 0, 0, 196608})
        Me.BarcodeControl2.PreviousRotation = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeRotation.Angle0
        Me.BarcodeControl2.Size = New System.Drawing.Size(220, 68)
        Me.BarcodeControl2.Symbology = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeSymbology.Code39ASCII
        Me.BarcodeControl2.TabIndex = 5
        Me.BarcodeControl2.TextDistanceInch = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BarcodeControl2.TextDistanceMilli = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BarcodeControl2.TextFilter = Nothing
        '
        'BarcodeControl3
        '
        Me.BarcodeControl3.BackColor = System.Drawing.Color.White
        Me.BarcodeControl3.BarcodeData = "123456"
        Me.BarcodeControl3.BarcodeHeightInch = New Decimal(New Integer() {708, 0, 0, 196608})
        Me.BarcodeControl3.BarcodeHeightMilli = New Decimal(New Integer() {17992, 0, 0, 196608})
        Me.BarcodeControl3.BarcodeWidthInch = New Decimal(New Integer() {2406, 0, 0, 196608})
        Me.BarcodeControl3.BarcodeWidthMilli = New Decimal(New Integer() {61119, 0, 0, 196608})
        Me.BarcodeControl3.BarRatio = 3.0R
        Me.BarcodeControl3.BoundaryZoneXInch = New Decimal(New Integer() {104, 0, 0, 196608})
        Me.BarcodeControl3.BoundaryZoneXMilli = New Decimal(New Integer() {2646, 0, 0, 196608})
        Me.BarcodeControl3.BoundaryZoneYInch = New Decimal(New Integer() {69, 0, 0, 196608})
        Me.BarcodeControl3.BoundaryZoneYMilli = New Decimal(New Integer() {1764, 0, 0, 196608})
        Me.BarcodeControl3.ForeColor = System.Drawing.Color.Black
        Me.BarcodeControl3.Location = New System.Drawing.Point(376, 241)
        Me.BarcodeControl3.Name = "BarcodeControl3"
        Me.BarcodeControl3.NarrowBarWidthInch = New Decimal(New Integer() {14, 0, 0, 196608})
        Me.BarcodeControl3.NarrowBarWidthMilli = New Decimal(New Integer() {353, 0, 0, 196608})
        Me.BarcodeControl3.PreviousRotation = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeRotation.Angle0
        Me.BarcodeControl3.Size = New System.Drawing.Size(231, 68)
        Me.BarcodeControl3.Symbology = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeSymbology.I2of5
        Me.BarcodeControl3.TabIndex = 6
        Me.BarcodeControl3.TextDistanceInch = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BarcodeControl3.TextDistanceMilli = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BarcodeControl3.TextFilter = Nothing
        '
        'BarcodeControl4
        '
        Me.BarcodeControl4.BackColor = System.Drawing.Color.White
        Me.BarcodeControl4.BarcodeData = "1234567890123"
        Me.BarcodeControl4.BarcodeHeightInch = New Decimal(New Integer() {708, 0, 0, 196608})
        Me.BarcodeControl4.BarcodeHeightMilli = New Decimal(New Integer() {17992, 0, 0, 196608})
        Me.BarcodeControl4.BarcodeWidthInch = New Decimal(New Integer() {2156, 0, 0, 196608})
        Me.BarcodeControl4.BarcodeWidthMilli = New Decimal(New Integer() {54769, 0, 0, 196608})
        Me.BarcodeControl4.BarRatio = 3.0R
        Me.BarcodeControl4.BearersBar = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeBearersBar.Rectangle
        Me.BarcodeControl4.BoundaryZoneXInch = New Decimal(New Integer() {104, 0, 0, 196608})
        Me.BarcodeControl4.BoundaryZoneXMilli = New Decimal(New Integer() {2646, 0, 0, 196608})
        Me.BarcodeControl4.BoundaryZoneYInch = New Decimal(New Integer() {69, 0, 0, 196608})
        Me.BarcodeControl4.BoundaryZoneYMilli = New Decimal(New Integer() {1764, 0, 0, 196608})
        Me.BarcodeControl4.ForeColor = System.Drawing.Color.Black
        Me.BarcodeControl4.Location = New System.Drawing.Point(377, 336)
        Me.BarcodeControl4.Name = "BarcodeControl4"
        Me.BarcodeControl4.NarrowBarWidthInch = New Decimal(New Integer() {14, 0, 0, 196608})
        Me.BarcodeControl4.NarrowBarWidthMilli = New Decimal(New Integer() {353, 0, 0, 196608})
        Me.BarcodeControl4.PreviousRotation = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeRotation.Angle0
        Me.BarcodeControl4.Size = New System.Drawing.Size(207, 68)
        Me.BarcodeControl4.Symbology = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeSymbology.ITF14
        Me.BarcodeControl4.TabIndex = 7
        Me.BarcodeControl4.TextDistanceInch = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BarcodeControl4.TextDistanceMilli = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BarcodeControl4.TextFilter = Nothing
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(15, 151)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(297, 253)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.BarcodeControl4)
        Me.GroupBox1.Controls.Add(Me.BarcodeControl3)
        Me.GroupBox1.Controls.Add(Me.BarcodeControl2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.BarcodeControl1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(649, 437)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "High Quality Barcodes"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(15, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(297, 104)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'SampleApplication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 472)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "SampleApplication"
        Me.Text = "TechnoRiver Barcode Control Sample Application"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarcodeControl1 As TechnoRiver.BarcodeDeveloper.BarcodeControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BarcodeControl2 As TechnoRiver.BarcodeDeveloper.BarcodeControl
    Friend WithEvents BarcodeControl3 As TechnoRiver.BarcodeDeveloper.BarcodeControl
    Friend WithEvents BarcodeControl4 As TechnoRiver.BarcodeDeveloper.BarcodeControl
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
End Namespace
