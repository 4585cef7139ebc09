<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.vwin_y = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.vwin_x = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pleinecran = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.niter = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.jmpval = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.ftype = New System.Windows.Forms.ComboBox
        Me.ymax = New System.Windows.Forms.TextBox
        Me.ymin = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.xmax = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.xmin = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.fsortie_browse = New System.Windows.Forms.Button
        Me.fsortie = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.pointssauv_browse = New System.Windows.Forms.Button
        Me.pointssauv = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pointcalcul_y = New System.Windows.Forms.TextBox
        Me.pointcalcul_x = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.creer_points = New System.Windows.Forms.Button
        Me.points_browse = New System.Windows.Forms.Button
        Me.points = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tmultiple_fin = New System.Windows.Forms.TextBox
        Me.tmultiple_debut = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tmultiple_active = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.echellec = New System.Windows.Forms.RadioButton
        Me.reglagesa = New System.Windows.Forms.Button
        Me.echellee = New System.Windows.Forms.RadioButton
        Me.echelle_browse = New System.Windows.Forms.Button
        Me.echelle = New System.Windows.Forms.TextBox
        Me.echellesa = New System.Windows.Forms.RadioButton
        Me.echelleh = New System.Windows.Forms.RadioButton
        Me.echellebn = New System.Windows.Forms.RadioButton
        Me.echellenb = New System.Windows.Forms.RadioButton
        Me.charger = New System.Windows.Forms.Button
        Me.sauvegarder = New System.Windows.Forms.Button
        Me.lancer = New System.Windows.Forms.Button
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.rapide = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.commandes = New System.Windows.Forms.Button
        Me.fp = New System.Diagnostics.Process
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.niter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.jmpval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.vwin_y)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.vwin_x)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.pleinecran)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(114, 108)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Graphical options"
        '
        'vwin_y
        '
        Me.vwin_y.Location = New System.Drawing.Point(68, 79)
        Me.vwin_y.Name = "vwin_y"
        Me.vwin_y.Size = New System.Drawing.Size(40, 20)
        Me.vwin_y.TabIndex = 4
        Me.vwin_y.Text = "800"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(50, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "x"
        '
        'vwin_x
        '
        Me.vwin_x.Location = New System.Drawing.Point(4, 79)
        Me.vwin_x.Name = "vwin_x"
        Me.vwin_x.Size = New System.Drawing.Size(40, 20)
        Me.vwin_x.TabIndex = 2
        Me.vwin_x.Text = "1280"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Window X x Y (pixels)"
        '
        'pleinecran
        '
        Me.pleinecran.AutoSize = True
        Me.pleinecran.Checked = True
        Me.pleinecran.CheckState = System.Windows.Forms.CheckState.Checked
        Me.pleinecran.Location = New System.Drawing.Point(9, 27)
        Me.pleinecran.Name = "pleinecran"
        Me.pleinecran.Size = New System.Drawing.Size(71, 17)
        Me.pleinecran.TabIndex = 0
        Me.pleinecran.Text = "fullscreen"
        Me.pleinecran.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.niter)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.jmpval)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.ftype)
        Me.GroupBox2.Controls.Add(Me.ymax)
        Me.GroupBox2.Controls.Add(Me.ymin)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.xmax)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.xmin)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.fsortie_browse)
        Me.GroupBox2.Controls.Add(Me.fsortie)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.pointssauv_browse)
        Me.GroupBox2.Controls.Add(Me.pointssauv)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.pointcalcul_y)
        Me.GroupBox2.Controls.Add(Me.pointcalcul_x)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(139, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(540, 107)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Parameters"
        '
        'niter
        '
        Me.niter.Location = New System.Drawing.Point(462, 74)
        Me.niter.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.niter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.niter.Name = "niter"
        Me.niter.Size = New System.Drawing.Size(66, 20)
        Me.niter.TabIndex = 26
        Me.niter.Value = New Decimal(New Integer() {256, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(426, 76)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "niter:"
        '
        'jmpval
        '
        Me.jmpval.DecimalPlaces = 4
        Me.jmpval.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.jmpval.Location = New System.Drawing.Point(358, 76)
        Me.jmpval.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.jmpval.Name = "jmpval"
        Me.jmpval.Size = New System.Drawing.Size(59, 20)
        Me.jmpval.TabIndex = 24
        Me.jmpval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(315, 76)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 26)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "jump" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "factor:"
        '
        'ftype
        '
        Me.ftype.FormattingEnabled = True
        Me.ftype.Items.AddRange(New Object() {"Mandelbrot", "Julia", "Buddhabrot", "Buddhalia", "Reverse Mandelbrot", "Reverse Julia"})
        Me.ftype.Location = New System.Drawing.Point(9, 15)
        Me.ftype.Name = "ftype"
        Me.ftype.Size = New System.Drawing.Size(140, 21)
        Me.ftype.TabIndex = 22
        '
        'ymax
        '
        Me.ymax.Location = New System.Drawing.Point(445, 49)
        Me.ymax.Name = "ymax"
        Me.ymax.Size = New System.Drawing.Size(86, 20)
        Me.ymax.TabIndex = 21
        Me.ymax.Text = "1.75"
        '
        'ymin
        '
        Me.ymin.Location = New System.Drawing.Point(334, 49)
        Me.ymin.Name = "ymin"
        Me.ymin.Size = New System.Drawing.Size(86, 20)
        Me.ymin.TabIndex = 20
        Me.ymin.Text = "-1.75"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(426, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "to"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(313, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "y:"
        '
        'xmax
        '
        Me.xmax.Location = New System.Drawing.Point(445, 23)
        Me.xmax.Name = "xmax"
        Me.xmax.Size = New System.Drawing.Size(86, 20)
        Me.xmax.TabIndex = 17
        Me.xmax.Text = "1.75"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(426, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "to"
        '
        'xmin
        '
        Me.xmin.Location = New System.Drawing.Point(334, 23)
        Me.xmin.Name = "xmin"
        Me.xmin.Size = New System.Drawing.Size(86, 20)
        Me.xmin.TabIndex = 15
        Me.xmin.Text = "-1.75"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(313, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "x:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(307, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Drawing zone"
        '
        'fsortie_browse
        '
        Me.fsortie_browse.Location = New System.Drawing.Point(267, 76)
        Me.fsortie_browse.Name = "fsortie_browse"
        Me.fsortie_browse.Size = New System.Drawing.Size(32, 25)
        Me.fsortie_browse.TabIndex = 12
        Me.fsortie_browse.Text = "..."
        Me.fsortie_browse.UseVisualStyleBackColor = True
        '
        'fsortie
        '
        Me.fsortie.Location = New System.Drawing.Point(158, 79)
        Me.fsortie.Name = "fsortie"
        Me.fsortie.Size = New System.Drawing.Size(106, 20)
        Me.fsortie.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(155, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Output file *"
        '
        'pointssauv_browse
        '
        Me.pointssauv_browse.Location = New System.Drawing.Point(267, 36)
        Me.pointssauv_browse.Name = "pointssauv_browse"
        Me.pointssauv_browse.Size = New System.Drawing.Size(32, 25)
        Me.pointssauv_browse.TabIndex = 9
        Me.pointssauv_browse.Text = "..."
        Me.pointssauv_browse.UseVisualStyleBackColor = True
        '
        'pointssauv
        '
        Me.pointssauv.Location = New System.Drawing.Point(158, 39)
        Me.pointssauv.Name = "pointssauv"
        Me.pointssauv.Size = New System.Drawing.Size(105, 20)
        Me.pointssauv.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(155, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 26)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Where are" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "points saved"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "y"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "x"
        '
        'pointcalcul_y
        '
        Me.pointcalcul_y.Location = New System.Drawing.Point(24, 82)
        Me.pointcalcul_y.Name = "pointcalcul_y"
        Me.pointcalcul_y.Size = New System.Drawing.Size(86, 20)
        Me.pointcalcul_y.TabIndex = 4
        Me.pointcalcul_y.Text = "0.0"
        '
        'pointcalcul_x
        '
        Me.pointcalcul_x.Location = New System.Drawing.Point(24, 56)
        Me.pointcalcul_x.Name = "pointcalcul_x"
        Me.pointcalcul_x.Size = New System.Drawing.Size(86, 20)
        Me.pointcalcul_x.TabIndex = 3
        Me.pointcalcul_x.Text = "0.0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Computation point"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.creer_points)
        Me.GroupBox3.Controls.Add(Me.points_browse)
        Me.GroupBox3.Controls.Add(Me.points)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.tmultiple_fin)
        Me.GroupBox3.Controls.Add(Me.tmultiple_debut)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.tmultiple_active)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 118)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(156, 159)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Draw multiple"
        '
        'creer_points
        '
        Me.creer_points.Location = New System.Drawing.Point(17, 132)
        Me.creer_points.Name = "creer_points"
        Me.creer_points.Size = New System.Drawing.Size(91, 27)
        Me.creer_points.TabIndex = 8
        Me.creer_points.Text = "create points"
        Me.creer_points.UseVisualStyleBackColor = True
        '
        'points_browse
        '
        Me.points_browse.Location = New System.Drawing.Point(118, 108)
        Me.points_browse.Name = "points_browse"
        Me.points_browse.Size = New System.Drawing.Size(32, 25)
        Me.points_browse.TabIndex = 7
        Me.points_browse.Text = "..."
        Me.points_browse.UseVisualStyleBackColor = True
        '
        'points
        '
        Me.points.Location = New System.Drawing.Point(7, 108)
        Me.points.Name = "points"
        Me.points.Size = New System.Drawing.Size(105, 20)
        Me.points.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "where are points stored"
        '
        'tmultiple_fin
        '
        Me.tmultiple_fin.Location = New System.Drawing.Point(106, 62)
        Me.tmultiple_fin.Name = "tmultiple_fin"
        Me.tmultiple_fin.Size = New System.Drawing.Size(44, 20)
        Me.tmultiple_fin.TabIndex = 4
        Me.tmultiple_fin.Text = "20"
        '
        'tmultiple_debut
        '
        Me.tmultiple_debut.Location = New System.Drawing.Point(106, 36)
        Me.tmultiple_debut.Name = "tmultiple_debut"
        Me.tmultiple_debut.Size = New System.Drawing.Size(44, 20)
        Me.tmultiple_debut.TabIndex = 3
        Me.tmultiple_debut.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 39)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Draw from number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tmultiple_active
        '
        Me.tmultiple_active.AutoSize = True
        Me.tmultiple_active.Location = New System.Drawing.Point(9, 19)
        Me.tmultiple_active.Name = "tmultiple_active"
        Me.tmultiple_active.Size = New System.Drawing.Size(131, 17)
        Me.tmultiple_active.TabIndex = 0
        Me.tmultiple_active.Text = "activate multiple mode"
        Me.tmultiple_active.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.echellec)
        Me.GroupBox4.Controls.Add(Me.reglagesa)
        Me.GroupBox4.Controls.Add(Me.echellee)
        Me.GroupBox4.Controls.Add(Me.echelle_browse)
        Me.GroupBox4.Controls.Add(Me.echelle)
        Me.GroupBox4.Controls.Add(Me.echellesa)
        Me.GroupBox4.Controls.Add(Me.echelleh)
        Me.GroupBox4.Controls.Add(Me.echellebn)
        Me.GroupBox4.Controls.Add(Me.echellenb)
        Me.GroupBox4.Location = New System.Drawing.Point(167, 118)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(170, 175)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Colorscale"
        '
        'echellec
        '
        Me.echellec.AutoSize = True
        Me.echellec.Location = New System.Drawing.Point(13, 110)
        Me.echellec.Name = "echellec"
        Me.echellec.Size = New System.Drawing.Size(96, 17)
        Me.echellec.TabIndex = 16
        Me.echellec.TabStop = True
        Me.echellec.Text = "from the corner"
        Me.echellec.UseVisualStyleBackColor = True
        '
        'reglagesa
        '
        Me.reglagesa.Location = New System.Drawing.Point(108, 85)
        Me.reglagesa.Name = "reglagesa"
        Me.reglagesa.Size = New System.Drawing.Size(56, 23)
        Me.reglagesa.TabIndex = 15
        Me.reglagesa.Text = "options"
        Me.reglagesa.UseVisualStyleBackColor = True
        '
        'echellee
        '
        Me.echellee.AutoSize = True
        Me.echellee.Location = New System.Drawing.Point(13, 132)
        Me.echellee.Name = "echellee"
        Me.echellee.Size = New System.Drawing.Size(107, 17)
        Me.echellee.TabIndex = 14
        Me.echellee.Text = "external (from file)"
        Me.echellee.UseVisualStyleBackColor = True
        '
        'echelle_browse
        '
        Me.echelle_browse.Location = New System.Drawing.Point(125, 146)
        Me.echelle_browse.Name = "echelle_browse"
        Me.echelle_browse.Size = New System.Drawing.Size(32, 25)
        Me.echelle_browse.TabIndex = 13
        Me.echelle_browse.Text = "..."
        Me.echelle_browse.UseVisualStyleBackColor = True
        '
        'echelle
        '
        Me.echelle.Location = New System.Drawing.Point(13, 149)
        Me.echelle.Name = "echelle"
        Me.echelle.Size = New System.Drawing.Size(106, 20)
        Me.echelle.TabIndex = 12
        '
        'echellesa
        '
        Me.echellesa.AutoSize = True
        Me.echellesa.Location = New System.Drawing.Point(13, 87)
        Me.echellesa.Name = "echellesa"
        Me.echellesa.Size = New System.Drawing.Size(84, 17)
        Me.echellesa.TabIndex = 3
        Me.echellesa.Text = "semi-random"
        Me.echellesa.UseVisualStyleBackColor = True
        '
        'echelleh
        '
        Me.echelleh.AutoSize = True
        Me.echelleh.Location = New System.Drawing.Point(13, 64)
        Me.echelleh.Name = "echelleh"
        Me.echelleh.Size = New System.Drawing.Size(60, 17)
        Me.echelleh.TabIndex = 2
        Me.echelleh.Text = "random"
        Me.echelleh.UseVisualStyleBackColor = True
        '
        'echellebn
        '
        Me.echellebn.AutoSize = True
        Me.echellebn.Location = New System.Drawing.Point(13, 41)
        Me.echellebn.Name = "echellebn"
        Me.echellebn.Size = New System.Drawing.Size(85, 17)
        Me.echellebn.TabIndex = 1
        Me.echellebn.Text = "white->black"
        Me.echellebn.UseVisualStyleBackColor = True
        '
        'echellenb
        '
        Me.echellenb.AutoSize = True
        Me.echellenb.Checked = True
        Me.echellenb.Location = New System.Drawing.Point(13, 18)
        Me.echellenb.Name = "echellenb"
        Me.echellenb.Size = New System.Drawing.Size(85, 17)
        Me.echellenb.TabIndex = 0
        Me.echellenb.TabStop = True
        Me.echellenb.Text = "black->white"
        Me.echellenb.UseVisualStyleBackColor = True
        '
        'charger
        '
        Me.charger.Location = New System.Drawing.Point(356, 181)
        Me.charger.Name = "charger"
        Me.charger.Size = New System.Drawing.Size(152, 30)
        Me.charger.TabIndex = 4
        Me.charger.Text = "load configuration"
        Me.charger.UseVisualStyleBackColor = True
        '
        'sauvegarder
        '
        Me.sauvegarder.Location = New System.Drawing.Point(514, 181)
        Me.sauvegarder.Name = "sauvegarder"
        Me.sauvegarder.Size = New System.Drawing.Size(154, 30)
        Me.sauvegarder.TabIndex = 5
        Me.sauvegarder.Text = "save configuration"
        Me.sauvegarder.UseVisualStyleBackColor = True
        '
        'lancer
        '
        Me.lancer.Location = New System.Drawing.Point(356, 225)
        Me.lancer.Name = "lancer"
        Me.lancer.Size = New System.Drawing.Size(199, 63)
        Me.lancer.TabIndex = 6
        Me.lancer.Text = "launch Fractor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Home] to exit"
        Me.lancer.UseVisualStyleBackColor = True
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.FileName = "Monfichier"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "Monfichier"
        '
        'rapide
        '
        Me.rapide.Location = New System.Drawing.Point(574, 225)
        Me.rapide.Name = "rapide"
        Me.rapide.Size = New System.Drawing.Size(93, 62)
        Me.rapide.TabIndex = 7
        Me.rapide.Text = "fast draw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(generates an" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "admissible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "configuration)"
        Me.rapide.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(354, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(154, 26)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "* Output file name must contain" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "two '%lf' to draw a Julia set"
        '
        'commandes
        '
        Me.commandes.Location = New System.Drawing.Point(556, 133)
        Me.commandes.Name = "commandes"
        Me.commandes.Size = New System.Drawing.Size(66, 22)
        Me.commandes.TabIndex = 9
        Me.commandes.Text = "Keys..."
        Me.commandes.UseVisualStyleBackColor = True
        '
        'fp
        '
        Me.fp.EnableRaisingEvents = True
        Me.fp.StartInfo.Domain = ""
        Me.fp.StartInfo.LoadUserProfile = False
        Me.fp.StartInfo.Password = Nothing
        Me.fp.StartInfo.StandardErrorEncoding = Nothing
        Me.fp.StartInfo.StandardOutputEncoding = Nothing
        Me.fp.StartInfo.UserName = ""
        Me.fp.SynchronizingObject = Me
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 305)
        Me.Controls.Add(Me.commandes)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.rapide)
        Me.Controls.Add(Me.lancer)
        Me.Controls.Add(Me.sauvegarder)
        Me.Controls.Add(Me.charger)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "main"
        Me.Text = "Fractor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.niter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.jmpval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents vwin_x As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pleinecran As System.Windows.Forms.CheckBox
    Friend WithEvents vwin_y As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tmultiple_active As System.Windows.Forms.CheckBox
    Friend WithEvents points_browse As System.Windows.Forms.Button
    Friend WithEvents points As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tmultiple_fin As System.Windows.Forms.TextBox
    Friend WithEvents tmultiple_debut As System.Windows.Forms.TextBox
    Friend WithEvents pointssauv_browse As System.Windows.Forms.Button
    Friend WithEvents pointssauv As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pointcalcul_y As System.Windows.Forms.TextBox
    Friend WithEvents pointcalcul_x As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents fsortie As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents fsortie_browse As System.Windows.Forms.Button
    Friend WithEvents echelleh As System.Windows.Forms.RadioButton
    Friend WithEvents echellebn As System.Windows.Forms.RadioButton
    Friend WithEvents echellenb As System.Windows.Forms.RadioButton
    Friend WithEvents echellee As System.Windows.Forms.RadioButton
    Friend WithEvents echelle_browse As System.Windows.Forms.Button
    Friend WithEvents echelle As System.Windows.Forms.TextBox
    Friend WithEvents echellesa As System.Windows.Forms.RadioButton
    Friend WithEvents ymax As System.Windows.Forms.TextBox
    Friend WithEvents ymin As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents xmax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents xmin As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents reglagesa As System.Windows.Forms.Button
    Friend WithEvents creer_points As System.Windows.Forms.Button
    Friend WithEvents charger As System.Windows.Forms.Button
    Friend WithEvents sauvegarder As System.Windows.Forms.Button
    Friend WithEvents lancer As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rapide As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents commandes As System.Windows.Forms.Button
    Friend WithEvents fp As System.Diagnostics.Process
    Friend WithEvents ftype As System.Windows.Forms.ComboBox
    Friend WithEvents echellec As System.Windows.Forms.RadioButton
    Friend WithEvents niter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents jmpval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label

End Class
