Namespace KxxRLSample
Partial Public Class KRLForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KRLForm))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GRP8 = New System.Windows.Forms.GroupBox
        Me.RLLED8 = New System.Windows.Forms.PictureBox
        Me.RLOFF8 = New System.Windows.Forms.Button
        Me.RLON8 = New System.Windows.Forms.Button
        Me.GRP7 = New System.Windows.Forms.GroupBox
        Me.RLLED7 = New System.Windows.Forms.PictureBox
        Me.RLOFF7 = New System.Windows.Forms.Button
        Me.RLON7 = New System.Windows.Forms.Button
        Me.GRP6 = New System.Windows.Forms.GroupBox
        Me.RLLED6 = New System.Windows.Forms.PictureBox
        Me.RLOFF6 = New System.Windows.Forms.Button
        Me.RLON6 = New System.Windows.Forms.Button
        Me.GRP5 = New System.Windows.Forms.GroupBox
        Me.RLLED5 = New System.Windows.Forms.PictureBox
        Me.RLOFF5 = New System.Windows.Forms.Button
        Me.RLON5 = New System.Windows.Forms.Button
        Me.GRP4 = New System.Windows.Forms.GroupBox
        Me.RLLED4 = New System.Windows.Forms.PictureBox
        Me.ROFF4 = New System.Windows.Forms.Button
        Me.RLON4 = New System.Windows.Forms.Button
        Me.GRP3 = New System.Windows.Forms.GroupBox
        Me.RLLED3 = New System.Windows.Forms.PictureBox
        Me.RLOFF3 = New System.Windows.Forms.Button
        Me.RLON3 = New System.Windows.Forms.Button
        Me.GRP2 = New System.Windows.Forms.GroupBox
        Me.RLLED2 = New System.Windows.Forms.PictureBox
        Me.RLOFF2 = New System.Windows.Forms.Button
        Me.RLON2 = New System.Windows.Forms.Button
        Me.GRP1 = New System.Windows.Forms.GroupBox
        Me.RLLED1 = New System.Windows.Forms.PictureBox
        Me.RLOFF1 = New System.Windows.Forms.Button
        Me.RLON1 = New System.Windows.Forms.Button
        Me.GRP8.SuspendLayout()
        CType(Me.RLLED8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRP7.SuspendLayout()
        CType(Me.RLLED7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRP6.SuspendLayout()
        CType(Me.RLLED6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRP5.SuspendLayout()
        CType(Me.RLLED5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRP4.SuspendLayout()
        CType(Me.RLLED4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRP3.SuspendLayout()
        CType(Me.RLLED3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRP2.SuspendLayout()
        CType(Me.RLLED2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRP1.SuspendLayout()
        CType(Me.RLLED1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Bitmap1.bmp")
        Me.ImageList1.Images.SetKeyName(1, "Bitmap2.bmp")
        '
        'GRP8
        '
        Me.GRP8.Controls.Add(Me.RLLED8)
        Me.GRP8.Controls.Add(Me.RLOFF8)
        Me.GRP8.Controls.Add(Me.RLON8)
        Me.GRP8.Location = New System.Drawing.Point(649, 12)
        Me.GRP8.Name = "GRP8"
        Me.GRP8.Size = New System.Drawing.Size(85, 118)
        Me.GRP8.TabIndex = 36
        Me.GRP8.TabStop = False
        Me.GRP8.Text = "CH8"
        '
        'RLLED8
        '
        Me.RLLED8.Image = CType(resources.GetObject("RLLED8.Image"), System.Drawing.Image)
        Me.RLLED8.Location = New System.Drawing.Point(36, 18)
        Me.RLLED8.Name = "RLLED8"
        Me.RLLED8.Size = New System.Drawing.Size(17, 19)
        Me.RLLED8.TabIndex = 2
        Me.RLLED8.TabStop = False
        '
        'RLOFF8
        '
        Me.RLOFF8.Location = New System.Drawing.Point(19, 77)
        Me.RLOFF8.Name = "RLOFF8"
        Me.RLOFF8.Size = New System.Drawing.Size(47, 29)
        Me.RLOFF8.TabIndex = 1
        Me.RLOFF8.Text = "OFF"
        Me.RLOFF8.UseVisualStyleBackColor = True
        '
        'RLON8
        '
        Me.RLON8.Location = New System.Drawing.Point(19, 42)
        Me.RLON8.Name = "RLON8"
        Me.RLON8.Size = New System.Drawing.Size(47, 29)
        Me.RLON8.TabIndex = 0
        Me.RLON8.Text = "ON"
        Me.RLON8.UseVisualStyleBackColor = True
        '
        'GRP7
        '
        Me.GRP7.Controls.Add(Me.RLLED7)
        Me.GRP7.Controls.Add(Me.RLOFF7)
        Me.GRP7.Controls.Add(Me.RLON7)
        Me.GRP7.Location = New System.Drawing.Point(558, 12)
        Me.GRP7.Name = "GRP7"
        Me.GRP7.Size = New System.Drawing.Size(85, 118)
        Me.GRP7.TabIndex = 35
        Me.GRP7.TabStop = False
        Me.GRP7.Text = "CH7"
        '
        'RLLED7
        '
        Me.RLLED7.ErrorImage = Nothing
        Me.RLLED7.Image = CType(resources.GetObject("RLLED7.Image"), System.Drawing.Image)
        Me.RLLED7.Location = New System.Drawing.Point(36, 18)
        Me.RLLED7.Name = "RLLED7"
        Me.RLLED7.Size = New System.Drawing.Size(17, 19)
        Me.RLLED7.TabIndex = 2
        Me.RLLED7.TabStop = False
        '
        'RLOFF7
        '
        Me.RLOFF7.Location = New System.Drawing.Point(19, 77)
        Me.RLOFF7.Name = "RLOFF7"
        Me.RLOFF7.Size = New System.Drawing.Size(47, 29)
        Me.RLOFF7.TabIndex = 1
        Me.RLOFF7.Text = "OFF"
        Me.RLOFF7.UseVisualStyleBackColor = True
        '
        'RLON7
        '
        Me.RLON7.Location = New System.Drawing.Point(19, 42)
        Me.RLON7.Name = "RLON7"
        Me.RLON7.Size = New System.Drawing.Size(47, 29)
        Me.RLON7.TabIndex = 0
        Me.RLON7.Text = "ON"
        Me.RLON7.UseVisualStyleBackColor = True
        '
        'GRP6
        '
        Me.GRP6.Controls.Add(Me.RLLED6)
        Me.GRP6.Controls.Add(Me.RLOFF6)
        Me.GRP6.Controls.Add(Me.RLON6)
        Me.GRP6.Location = New System.Drawing.Point(467, 12)
        Me.GRP6.Name = "GRP6"
        Me.GRP6.Size = New System.Drawing.Size(85, 118)
        Me.GRP6.TabIndex = 34
        Me.GRP6.TabStop = False
        Me.GRP6.Text = "CH6"
        '
        'RLLED6
        '
        Me.RLLED6.Image = CType(resources.GetObject("RLLED6.Image"), System.Drawing.Image)
        Me.RLLED6.InitialImage = CType(resources.GetObject("RLLED6.InitialImage"), System.Drawing.Image)
        Me.RLLED6.Location = New System.Drawing.Point(36, 18)
        Me.RLLED6.Name = "RLLED6"
        Me.RLLED6.Size = New System.Drawing.Size(17, 19)
        Me.RLLED6.TabIndex = 2
        Me.RLLED6.TabStop = False
        '
        'RLOFF6
        '
        Me.RLOFF6.Location = New System.Drawing.Point(19, 77)
        Me.RLOFF6.Name = "RLOFF6"
        Me.RLOFF6.Size = New System.Drawing.Size(47, 29)
        Me.RLOFF6.TabIndex = 1
        Me.RLOFF6.Text = "OFF"
        Me.RLOFF6.UseVisualStyleBackColor = True
        '
        'RLON6
        '
        Me.RLON6.Location = New System.Drawing.Point(19, 42)
        Me.RLON6.Name = "RLON6"
        Me.RLON6.Size = New System.Drawing.Size(47, 29)
        Me.RLON6.TabIndex = 0
        Me.RLON6.Text = "ON"
        Me.RLON6.UseVisualStyleBackColor = True
        '
        'GRP5
        '
        Me.GRP5.Controls.Add(Me.RLLED5)
        Me.GRP5.Controls.Add(Me.RLOFF5)
        Me.GRP5.Controls.Add(Me.RLON5)
        Me.GRP5.Location = New System.Drawing.Point(376, 12)
        Me.GRP5.Name = "GRP5"
        Me.GRP5.Size = New System.Drawing.Size(85, 118)
        Me.GRP5.TabIndex = 33
        Me.GRP5.TabStop = False
        Me.GRP5.Text = "CH5"
        '
        'RLLED5
        '
        Me.RLLED5.Image = CType(resources.GetObject("RLLED5.Image"), System.Drawing.Image)
        Me.RLLED5.Location = New System.Drawing.Point(36, 18)
        Me.RLLED5.Name = "RLLED5"
        Me.RLLED5.Size = New System.Drawing.Size(17, 19)
        Me.RLLED5.TabIndex = 2
        Me.RLLED5.TabStop = False
        '
        'RLOFF5
        '
        Me.RLOFF5.Location = New System.Drawing.Point(19, 77)
        Me.RLOFF5.Name = "RLOFF5"
        Me.RLOFF5.Size = New System.Drawing.Size(47, 29)
        Me.RLOFF5.TabIndex = 1
        Me.RLOFF5.Text = "OFF"
        Me.RLOFF5.UseVisualStyleBackColor = True
        '
        'RLON5
        '
        Me.RLON5.Location = New System.Drawing.Point(19, 42)
        Me.RLON5.Name = "RLON5"
        Me.RLON5.Size = New System.Drawing.Size(47, 29)
        Me.RLON5.TabIndex = 0
        Me.RLON5.Text = "ON"
        Me.RLON5.UseVisualStyleBackColor = True
        '
        'GRP4
        '
        Me.GRP4.Controls.Add(Me.RLLED4)
        Me.GRP4.Controls.Add(Me.ROFF4)
        Me.GRP4.Controls.Add(Me.RLON4)
        Me.GRP4.Location = New System.Drawing.Point(285, 12)
        Me.GRP4.Name = "GRP4"
        Me.GRP4.Size = New System.Drawing.Size(85, 118)
        Me.GRP4.TabIndex = 32
        Me.GRP4.TabStop = False
        Me.GRP4.Text = "CH4"
        '
        'RLLED4
        '
        Me.RLLED4.Image = CType(resources.GetObject("RLLED4.Image"), System.Drawing.Image)
        Me.RLLED4.Location = New System.Drawing.Point(36, 18)
        Me.RLLED4.Name = "RLLED4"
        Me.RLLED4.Size = New System.Drawing.Size(17, 19)
        Me.RLLED4.TabIndex = 2
        Me.RLLED4.TabStop = False
        '
        'ROFF4
        '
        Me.ROFF4.Location = New System.Drawing.Point(19, 77)
        Me.ROFF4.Name = "ROFF4"
        Me.ROFF4.Size = New System.Drawing.Size(47, 29)
        Me.ROFF4.TabIndex = 1
        Me.ROFF4.Text = "OFF"
        Me.ROFF4.UseVisualStyleBackColor = True
        '
        'RLON4
        '
        Me.RLON4.Location = New System.Drawing.Point(19, 42)
        Me.RLON4.Name = "RLON4"
        Me.RLON4.Size = New System.Drawing.Size(47, 29)
        Me.RLON4.TabIndex = 0
        Me.RLON4.Text = "ON"
        Me.RLON4.UseVisualStyleBackColor = True
        '
        'GRP3
        '
        Me.GRP3.Controls.Add(Me.RLLED3)
        Me.GRP3.Controls.Add(Me.RLOFF3)
        Me.GRP3.Controls.Add(Me.RLON3)
        Me.GRP3.Location = New System.Drawing.Point(194, 12)
        Me.GRP3.Name = "GRP3"
        Me.GRP3.Size = New System.Drawing.Size(85, 118)
        Me.GRP3.TabIndex = 31
        Me.GRP3.TabStop = False
        Me.GRP3.Text = "CH3"
        '
        'RLLED3
        '
        Me.RLLED3.Image = CType(resources.GetObject("RLLED3.Image"), System.Drawing.Image)
        Me.RLLED3.Location = New System.Drawing.Point(36, 18)
        Me.RLLED3.Name = "RLLED3"
        Me.RLLED3.Size = New System.Drawing.Size(17, 19)
        Me.RLLED3.TabIndex = 2
        Me.RLLED3.TabStop = False
        '
        'RLOFF3
        '
        Me.RLOFF3.Location = New System.Drawing.Point(19, 77)
        Me.RLOFF3.Name = "RLOFF3"
        Me.RLOFF3.Size = New System.Drawing.Size(47, 29)
        Me.RLOFF3.TabIndex = 1
        Me.RLOFF3.Text = "OFF"
        Me.RLOFF3.UseVisualStyleBackColor = True
        '
        'RLON3
        '
        Me.RLON3.Location = New System.Drawing.Point(19, 42)
        Me.RLON3.Name = "RLON3"
        Me.RLON3.Size = New System.Drawing.Size(47, 29)
        Me.RLON3.TabIndex = 0
        Me.RLON3.Text = "ON"
        Me.RLON3.UseVisualStyleBackColor = True
        '
        'GRP2
        '
        Me.GRP2.Controls.Add(Me.RLLED2)
        Me.GRP2.Controls.Add(Me.RLOFF2)
        Me.GRP2.Controls.Add(Me.RLON2)
        Me.GRP2.Location = New System.Drawing.Point(103, 12)
        Me.GRP2.Name = "GRP2"
        Me.GRP2.Size = New System.Drawing.Size(85, 118)
        Me.GRP2.TabIndex = 30
        Me.GRP2.TabStop = False
        Me.GRP2.Text = "CH2"
        '
        'RLLED2
        '
        Me.RLLED2.ErrorImage = Nothing
        Me.RLLED2.Image = CType(resources.GetObject("RLLED2.Image"), System.Drawing.Image)
        Me.RLLED2.Location = New System.Drawing.Point(37, 18)
        Me.RLLED2.Name = "RLLED2"
        Me.RLLED2.Size = New System.Drawing.Size(17, 19)
        Me.RLLED2.TabIndex = 3
        Me.RLLED2.TabStop = False
        '
        'RLOFF2
        '
        Me.RLOFF2.Location = New System.Drawing.Point(19, 77)
        Me.RLOFF2.Name = "RLOFF2"
        Me.RLOFF2.Size = New System.Drawing.Size(47, 29)
        Me.RLOFF2.TabIndex = 1
        Me.RLOFF2.Text = "OFF"
        Me.RLOFF2.UseVisualStyleBackColor = True
        '
        'RLON2
        '
        Me.RLON2.Location = New System.Drawing.Point(19, 42)
        Me.RLON2.Name = "RLON2"
        Me.RLON2.Size = New System.Drawing.Size(47, 29)
        Me.RLON2.TabIndex = 0
        Me.RLON2.Text = "ON"
        Me.RLON2.UseVisualStyleBackColor = True
        '
        'GRP1
        '
        Me.GRP1.Controls.Add(Me.RLLED1)
        Me.GRP1.Controls.Add(Me.RLOFF1)
        Me.GRP1.Controls.Add(Me.RLON1)
        Me.GRP1.Location = New System.Drawing.Point(12, 12)
        Me.GRP1.Name = "GRP1"
        Me.GRP1.Size = New System.Drawing.Size(85, 118)
        Me.GRP1.TabIndex = 29
        Me.GRP1.TabStop = False
        Me.GRP1.Text = "CH1"
        '
        'RLLED1
        '
        Me.RLLED1.ErrorImage = Nothing
        Me.RLLED1.Image = CType(resources.GetObject("RLLED1.Image"), System.Drawing.Image)
        Me.RLLED1.Location = New System.Drawing.Point(36, 18)
        Me.RLLED1.Name = "RLLED1"
        Me.RLLED1.Size = New System.Drawing.Size(17, 19)
        Me.RLLED1.TabIndex = 2
        Me.RLLED1.TabStop = False
        '
        'RLOFF1
        '
        Me.RLOFF1.Location = New System.Drawing.Point(19, 77)
        Me.RLOFF1.Name = "RLOFF1"
        Me.RLOFF1.Size = New System.Drawing.Size(47, 29)
        Me.RLOFF1.TabIndex = 1
        Me.RLOFF1.Text = "OFF"
        Me.RLOFF1.UseVisualStyleBackColor = True
        '
        'RLON1
        '
        Me.RLON1.Location = New System.Drawing.Point(19, 42)
        Me.RLON1.Name = "RLON1"
        Me.RLON1.Size = New System.Drawing.Size(47, 29)
        Me.RLON1.TabIndex = 0
        Me.RLON1.Text = "ON"
        Me.RLON1.UseVisualStyleBackColor = True
        '
        'KRLForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(746, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.GRP8)
        Me.Controls.Add(Me.GRP7)
        Me.Controls.Add(Me.GRP6)
        Me.Controls.Add(Me.GRP5)
        Me.Controls.Add(Me.GRP4)
        Me.Controls.Add(Me.GRP3)
        Me.Controls.Add(Me.GRP2)
        Me.Controls.Add(Me.GRP1)
        Me.Name = "KRLForm"
        Me.Text = "TUSB-K08RL"
        Me.GRP8.ResumeLayout(False)
        CType(Me.RLLED8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRP7.ResumeLayout(False)
        CType(Me.RLLED7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRP6.ResumeLayout(False)
        CType(Me.RLLED6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRP5.ResumeLayout(False)
        CType(Me.RLLED5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRP4.ResumeLayout(False)
        CType(Me.RLLED4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRP3.ResumeLayout(False)
        CType(Me.RLLED3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRP2.ResumeLayout(False)
        CType(Me.RLLED2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRP1.ResumeLayout(False)
        CType(Me.RLLED1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRP8 As System.Windows.Forms.GroupBox
    Public WithEvents RLLED8 As System.Windows.Forms.PictureBox
    Friend WithEvents RLOFF8 As System.Windows.Forms.Button
    Friend WithEvents RLON8 As System.Windows.Forms.Button
    Friend WithEvents GRP7 As System.Windows.Forms.GroupBox
    Public WithEvents RLLED7 As System.Windows.Forms.PictureBox
    Friend WithEvents RLOFF7 As System.Windows.Forms.Button
    Friend WithEvents RLON7 As System.Windows.Forms.Button
    Friend WithEvents GRP6 As System.Windows.Forms.GroupBox
    Public WithEvents RLLED6 As System.Windows.Forms.PictureBox
    Friend WithEvents RLOFF6 As System.Windows.Forms.Button
    Friend WithEvents RLON6 As System.Windows.Forms.Button
    Friend WithEvents GRP5 As System.Windows.Forms.GroupBox
    Public WithEvents RLLED5 As System.Windows.Forms.PictureBox
    Friend WithEvents RLOFF5 As System.Windows.Forms.Button
    Friend WithEvents RLON5 As System.Windows.Forms.Button
    Friend WithEvents GRP4 As System.Windows.Forms.GroupBox
    Public WithEvents RLLED4 As System.Windows.Forms.PictureBox
    Friend WithEvents ROFF4 As System.Windows.Forms.Button
    Friend WithEvents RLON4 As System.Windows.Forms.Button
    Friend WithEvents GRP3 As System.Windows.Forms.GroupBox
    Public WithEvents RLLED3 As System.Windows.Forms.PictureBox
    Friend WithEvents RLOFF3 As System.Windows.Forms.Button
    Friend WithEvents RLON3 As System.Windows.Forms.Button
    Friend WithEvents GRP2 As System.Windows.Forms.GroupBox
    Public WithEvents RLLED2 As System.Windows.Forms.PictureBox
    Friend WithEvents RLOFF2 As System.Windows.Forms.Button
    Friend WithEvents RLON2 As System.Windows.Forms.Button
    Friend WithEvents GRP1 As System.Windows.Forms.GroupBox
    Public WithEvents RLLED1 As System.Windows.Forms.PictureBox
    Friend WithEvents RLOFF1 As System.Windows.Forms.Button
    Friend WithEvents RLON1 As System.Windows.Forms.Button

End Class
End Namespace
