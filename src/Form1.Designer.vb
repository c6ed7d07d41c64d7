<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txtConv = New System.Windows.Forms.TextBox()
        Me.txtR = New System.Windows.Forms.TextBox()
        Me.hmtR = New System.Windows.Forms.TextBox()
        Me.txtG = New System.Windows.Forms.TextBox()
        Me.hmtG = New System.Windows.Forms.TextBox()
        Me.txtB = New System.Windows.Forms.TextBox()
        Me.hmtB = New System.Windows.Forms.TextBox()
        Me.TBred = New System.Windows.Forms.TrackBar()
        Me.TBgreen = New System.Windows.Forms.TrackBar()
        Me.TBblue = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtRGBHex = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.txtHex = New System.Windows.Forms.TextBox()
        Me.rgbC = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.TBred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBgreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBblue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtConv
        '
        Me.txtConv.Location = New System.Drawing.Point(12, 317)
        Me.txtConv.Name = "txtConv"
        Me.txtConv.Size = New System.Drawing.Size(73, 20)
        Me.txtConv.TabIndex = 0
        Me.txtConv.Text = "255"
        '
        'txtR
        '
        Me.txtR.Location = New System.Drawing.Point(12, 52)
        Me.txtR.Name = "txtR"
        Me.txtR.Size = New System.Drawing.Size(73, 20)
        Me.txtR.TabIndex = 1
        Me.txtR.Text = "40"
        '
        'hmtR
        '
        Me.hmtR.Location = New System.Drawing.Point(91, 52)
        Me.hmtR.Name = "hmtR"
        Me.hmtR.ReadOnly = True
        Me.hmtR.Size = New System.Drawing.Size(73, 20)
        Me.hmtR.TabIndex = 2
        Me.hmtR.Text = "1"
        '
        'txtG
        '
        Me.txtG.Location = New System.Drawing.Point(12, 78)
        Me.txtG.Name = "txtG"
        Me.txtG.Size = New System.Drawing.Size(73, 20)
        Me.txtG.TabIndex = 3
        Me.txtG.Text = "150"
        '
        'hmtG
        '
        Me.hmtG.Location = New System.Drawing.Point(91, 78)
        Me.hmtG.Name = "hmtG"
        Me.hmtG.ReadOnly = True
        Me.hmtG.Size = New System.Drawing.Size(73, 20)
        Me.hmtG.TabIndex = 4
        Me.hmtG.Text = "1"
        '
        'txtB
        '
        Me.txtB.Location = New System.Drawing.Point(12, 104)
        Me.txtB.Name = "txtB"
        Me.txtB.Size = New System.Drawing.Size(73, 20)
        Me.txtB.TabIndex = 5
        Me.txtB.Text = "255"
        '
        'hmtB
        '
        Me.hmtB.Location = New System.Drawing.Point(91, 104)
        Me.hmtB.Name = "hmtB"
        Me.hmtB.ReadOnly = True
        Me.hmtB.Size = New System.Drawing.Size(73, 20)
        Me.hmtB.TabIndex = 6
        Me.hmtB.Text = "1"
        '
        'TBred
        '
        Me.TBred.Location = New System.Drawing.Point(170, 52)
        Me.TBred.Name = "TBred"
        Me.TBred.Size = New System.Drawing.Size(104, 45)
        Me.TBred.TabIndex = 7
        Me.TBred.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TBgreen
        '
        Me.TBgreen.Location = New System.Drawing.Point(170, 78)
        Me.TBgreen.Name = "TBgreen"
        Me.TBgreen.Size = New System.Drawing.Size(104, 45)
        Me.TBgreen.TabIndex = 8
        Me.TBgreen.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TBblue
        '
        Me.TBblue.Location = New System.Drawing.Point(170, 104)
        Me.TBblue.Name = "TBblue"
        Me.TBblue.Size = New System.Drawing.Size(104, 45)
        Me.TBblue.TabIndex = 9
        Me.TBblue.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "RGB"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(110, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "HMT"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(170, 132)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox1.TabIndex = 12
        Me.CheckBox1.Text = "Swap Endian"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtRGBHex
        '
        Me.txtRGBHex.AutoSize = True
        Me.txtRGBHex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtRGBHex.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRGBHex.Location = New System.Drawing.Point(12, 128)
        Me.txtRGBHex.Name = "txtRGBHex"
        Me.txtRGBHex.Size = New System.Drawing.Size(73, 22)
        Me.txtRGBHex.TabIndex = 13
        Me.txtRGBHex.Text = "00 00 00"
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(89, 128)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 14
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(12, 157)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(262, 154)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'btnConvert
        '
        Me.btnConvert.Location = New System.Drawing.Point(91, 314)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(73, 23)
        Me.btnConvert.TabIndex = 16
        Me.btnConvert.Text = "Convert"
        Me.btnConvert.UseVisualStyleBackColor = True
        '
        'txtHex
        '
        Me.txtHex.Location = New System.Drawing.Point(170, 317)
        Me.txtHex.Name = "txtHex"
        Me.txtHex.ReadOnly = True
        Me.txtHex.Size = New System.Drawing.Size(104, 20)
        Me.txtHex.TabIndex = 17
        Me.txtHex.Text = "FF"
        '
        'rgbC
        '
        Me.rgbC.Location = New System.Drawing.Point(407, 131)
        Me.rgbC.Name = "rgbC"
        Me.rgbC.Size = New System.Drawing.Size(75, 23)
        Me.rgbC.TabIndex = 18
        Me.rgbC.Text = "Button1"
        Me.rgbC.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(12, 343)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.Text = "Window stays on top"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(233, 339)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(44, 23)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "About"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(190, 339)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(37, 23)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "Help"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AcceptButton = Me.btnConvert
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(289, 368)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.rgbC)
        Me.Controls.Add(Me.txtHex)
        Me.Controls.Add(Me.btnConvert)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.txtRGBHex)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TBblue)
        Me.Controls.Add(Me.TBgreen)
        Me.Controls.Add(Me.TBred)
        Me.Controls.Add(Me.hmtB)
        Me.Controls.Add(Me.txtB)
        Me.Controls.Add(Me.hmtG)
        Me.Controls.Add(Me.txtG)
        Me.Controls.Add(Me.hmtR)
        Me.Controls.Add(Me.txtR)
        Me.Controls.Add(Me.txtConv)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "RGB Hex Converter"
        CType(Me.TBred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBgreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBblue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtConv As System.Windows.Forms.TextBox
    Friend WithEvents txtR As System.Windows.Forms.TextBox
    Friend WithEvents hmtR As System.Windows.Forms.TextBox
    Friend WithEvents txtG As System.Windows.Forms.TextBox
    Friend WithEvents hmtG As System.Windows.Forms.TextBox
    Friend WithEvents txtB As System.Windows.Forms.TextBox
    Friend WithEvents hmtB As System.Windows.Forms.TextBox
    Friend WithEvents TBred As System.Windows.Forms.TrackBar
    Friend WithEvents TBgreen As System.Windows.Forms.TrackBar
    Friend WithEvents TBblue As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtRGBHex As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents txtHex As System.Windows.Forms.TextBox
    Friend WithEvents rgbC As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

End Class
