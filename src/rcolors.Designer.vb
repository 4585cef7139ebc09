<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rcolors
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rd = New System.Windows.Forms.NumericUpDown()
        Me.gd = New System.Windows.Forms.NumericUpDown()
        Me.bd = New System.Windows.Forms.NumericUpDown()
        Me.rmin = New System.Windows.Forms.NumericUpDown()
        Me.gmin = New System.Windows.Forms.NumericUpDown()
        Me.bmin = New System.Windows.Forms.NumericUpDown()
        Me.rmax = New System.Windows.Forms.NumericUpDown()
        Me.gmax = New System.Windows.Forms.NumericUpDown()
        Me.bmax = New System.Windows.Forms.NumericUpDown()
        Me.OKb = New System.Windows.Forms.Button()
        Me.initB = New System.Windows.Forms.Button()
        CType(Me.rd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(75, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "red"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(137, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "green"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(201, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "blue"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 26)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "start" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "at:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "color"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 65)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "pitch:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "min" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "max"
        '
        'rd
        '
        Me.rd.Location = New System.Drawing.Point(67, 34)
        Me.rd.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.rd.Name = "rd"
        Me.rd.Size = New System.Drawing.Size(42, 20)
        Me.rd.TabIndex = 7
        '
        'gd
        '
        Me.gd.Location = New System.Drawing.Point(129, 34)
        Me.gd.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.gd.Name = "gd"
        Me.gd.Size = New System.Drawing.Size(42, 20)
        Me.gd.TabIndex = 8
        '
        'bd
        '
        Me.bd.Location = New System.Drawing.Point(191, 34)
        Me.bd.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.bd.Name = "bd"
        Me.bd.Size = New System.Drawing.Size(42, 20)
        Me.bd.TabIndex = 9
        '
        'rmin
        '
        Me.rmin.Location = New System.Drawing.Point(62, 98)
        Me.rmin.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.rmin.Minimum = New Decimal(New Integer() {255, 0, 0, -2147483648})
        Me.rmin.Name = "rmin"
        Me.rmin.Size = New System.Drawing.Size(42, 20)
        Me.rmin.TabIndex = 10
        Me.rmin.Value = New Decimal(New Integer() {20, 0, 0, -2147483648})
        '
        'gmin
        '
        Me.gmin.Location = New System.Drawing.Point(128, 98)
        Me.gmin.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.gmin.Minimum = New Decimal(New Integer() {255, 0, 0, -2147483648})
        Me.gmin.Name = "gmin"
        Me.gmin.Size = New System.Drawing.Size(42, 20)
        Me.gmin.TabIndex = 11
        Me.gmin.Value = New Decimal(New Integer() {20, 0, 0, -2147483648})
        '
        'bmin
        '
        Me.bmin.Location = New System.Drawing.Point(186, 98)
        Me.bmin.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.bmin.Minimum = New Decimal(New Integer() {255, 0, 0, -2147483648})
        Me.bmin.Name = "bmin"
        Me.bmin.Size = New System.Drawing.Size(42, 20)
        Me.bmin.TabIndex = 12
        Me.bmin.Value = New Decimal(New Integer() {20, 0, 0, -2147483648})
        '
        'rmax
        '
        Me.rmax.Location = New System.Drawing.Point(62, 124)
        Me.rmax.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.rmax.Minimum = New Decimal(New Integer() {255, 0, 0, -2147483648})
        Me.rmax.Name = "rmax"
        Me.rmax.Size = New System.Drawing.Size(42, 20)
        Me.rmax.TabIndex = 13
        Me.rmax.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'gmax
        '
        Me.gmax.Location = New System.Drawing.Point(128, 124)
        Me.gmax.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.gmax.Minimum = New Decimal(New Integer() {255, 0, 0, -2147483648})
        Me.gmax.Name = "gmax"
        Me.gmax.Size = New System.Drawing.Size(42, 20)
        Me.gmax.TabIndex = 14
        Me.gmax.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'bmax
        '
        Me.bmax.Location = New System.Drawing.Point(186, 124)
        Me.bmax.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.bmax.Minimum = New Decimal(New Integer() {255, 0, 0, -2147483648})
        Me.bmax.Name = "bmax"
        Me.bmax.Size = New System.Drawing.Size(42, 20)
        Me.bmax.TabIndex = 15
        Me.bmax.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'OKb
        '
        Me.OKb.Location = New System.Drawing.Point(15, 158)
        Me.OKb.Name = "OKb"
        Me.OKb.Size = New System.Drawing.Size(93, 30)
        Me.OKb.TabIndex = 16
        Me.OKb.Text = "OK"
        Me.OKb.UseVisualStyleBackColor = True
        '
        'initB
        '
        Me.initB.Location = New System.Drawing.Point(140, 158)
        Me.initB.Name = "initB"
        Me.initB.Size = New System.Drawing.Size(93, 30)
        Me.initB.TabIndex = 17
        Me.initB.Text = "Reset"
        Me.initB.UseVisualStyleBackColor = True
        '
        'rcolors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 202)
        Me.ControlBox = False
        Me.Controls.Add(Me.initB)
        Me.Controls.Add(Me.OKb)
        Me.Controls.Add(Me.bmax)
        Me.Controls.Add(Me.gmax)
        Me.Controls.Add(Me.rmax)
        Me.Controls.Add(Me.bmin)
        Me.Controls.Add(Me.gmin)
        Me.Controls.Add(Me.rmin)
        Me.Controls.Add(Me.bd)
        Me.Controls.Add(Me.gd)
        Me.Controls.Add(Me.rd)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "rcolors"
        Me.Text = "rcolors"
        CType(Me.rd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rd As System.Windows.Forms.NumericUpDown
    Friend WithEvents gd As System.Windows.Forms.NumericUpDown
    Friend WithEvents bd As System.Windows.Forms.NumericUpDown
    Friend WithEvents rmin As System.Windows.Forms.NumericUpDown
    Friend WithEvents gmin As System.Windows.Forms.NumericUpDown
    Friend WithEvents bmin As System.Windows.Forms.NumericUpDown
    Friend WithEvents rmax As System.Windows.Forms.NumericUpDown
    Friend WithEvents gmax As System.Windows.Forms.NumericUpDown
    Friend WithEvents bmax As System.Windows.Forms.NumericUpDown
    Friend WithEvents OKb As System.Windows.Forms.Button
    Friend WithEvents initB As System.Windows.Forms.Button
End Class
