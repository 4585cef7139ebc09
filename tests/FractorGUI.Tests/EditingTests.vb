Imports Fractor_GUI

' Jobs 1 to 6: start, and the editing of the window's fields.
Public Class EditingTests

    <Fact>
    Sub StartOpensTheMainWindowWithItsDefaults()
        ' Runs the application as the program starts it, with no arguments. Run blocks in its
        ' message loop, so a timer on the same thread reads the window after 200 ms, then closes
        ' it so that Run returns.
        Dim app As New Global.Fractor_GUI.My.MyApplication()
        Dim seen As String = ""
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim f = Application.OpenForms.OfType(Of main)().First()
                               seen = String.Join("|", f.ftype.Text, f.pointcalcul_x.Enabled, f.tmultiple_active.Enabled, f.tmultiple_debut.Enabled,
                                                  f.creer_points.Enabled, f.niter.Enabled, f.vwin_x.Text, f.vwin_y.Text, f.pointssauv.Text, f.fsortie.Text, f.echelle.Text)
                               f.Close()
                           End Sub
        t.Start()
        app.Run(New String() {})
        Dim screen = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        ' The window size defaults to the primary screen's bounds. The point fields and the
        ' multiple-mode checkbox start enabled, while its fields, creer_points and niter start
        ' disabled.
        Assert.Equal("Julia|True|True|False|False|False|" & screen.Width & "|" & screen.Height & "|points_.txt|galerie\Julia en %lf + %lfi.bmp|clrscle.fc", seen)
    End Sub

    <Fact>
    Sub ChoosingTheTypeSetsItsFieldsAndDefaults()
        Dim f = OpenMain()
        ' Checking multiple mode first shows that choosing Mandelbrot unchecks it, not only
        ' disables it.
        f.tmultiple_active.Checked = True
        f.ftype.Text = "Mandelbrot"
        Assert.False(f.pointcalcul_x.Enabled Or f.pointcalcul_y.Enabled Or f.tmultiple_active.Checked Or f.tmultiple_active.Enabled Or f.niter.Enabled)
        For Each reverse In {"Reverse Julia", "Reverse Mandelbrot"}
            ' Values are set away from the defaults before each switch, so the assertions prove
            ' that choosing a Reverse type resets niter to 8 and jmpval to 1. Buddha types reset
            ' them to 256 and 0.5.
            f.niter.Value = 100 : f.jmpval.Value = 3
            f.ftype.Text = reverse
            Assert.True(f.niter.Enabled And f.jmpval.Enabled)
            Assert.Equal({8D, 1D}, {f.niter.Value, f.jmpval.Value})
        Next
        Assert.False(f.pointcalcul_x.Enabled)
        For Each buddha In {"Buddhalia", "Buddhabrot"}
            f.ftype.Text = buddha
            Assert.True(f.niter.Enabled And f.jmpval.Enabled)
            Assert.Equal({256D, 0.5D}, {f.niter.Value, f.jmpval.Value})
        Next
        Assert.False(f.pointcalcul_x.Enabled Or f.tmultiple_active.Enabled)
        f.ftype.Text = "Julia"
        Assert.True(f.pointcalcul_x.Enabled And f.pointcalcul_y.Enabled And f.tmultiple_active.Enabled)
        Assert.False(f.niter.Enabled Or f.jmpval.Enabled)
    End Sub

    <Fact>
    Sub MultipleModeFieldsFollowItsCheckbox()
        Dim f = OpenMain()
        ' These five controls follow the checkbox in both directions.
        Dim fields As Control() = {f.tmultiple_debut, f.tmultiple_fin, f.points, f.points_browse, f.creer_points}
        f.tmultiple_active.Checked = True
        Assert.All(fields, Sub(c) Assert.True(c.Enabled))
        f.tmultiple_active.Checked = False
        Assert.All(fields, Sub(c) Assert.False(c.Enabled))
    End Sub

    <Fact>
    Sub BrowseButtonsFillTheirPathsFromTheFileDialog()
        Dim f = OpenMain()
        Dim points = NewPath("points.txt"), image = NewPath("julia.bmp"), scale = NewPath("scale.fc")
        ' The scale file is created first so that the open dialog accepts it. Choosing a scale
        ' also checks echellee.
        File.WriteAllText(scale, "0;0;0")
        f.SaveFileDialog.FileName = points
        Answer(Click(f.pointssauv_browse), Accept)
        f.SaveFileDialog.FileName = image
        Answer(Click(f.fsortie_browse), Accept)
        f.OpenFileDialog.FileName = scale
        Answer(Click(f.echelle_browse), Accept)
        Assert.Equal({points, image, scale}, {f.pointssauv.Text, f.fsortie.Text, f.echelle.Text})
        Assert.True(f.echellee.Checked)

        f.SaveFileDialog.FileName = NewPath("other.txt")
        ' Cancel leaves the path as it was.
        Answer(Click(f.pointssauv_browse), Press("Cancel"))
        Assert.Equal(points, f.pointssauv.Text)
    End Sub

    <Fact>
    Sub SemiRandomOptionsResetAndKeepTheirValues()
        Dim f = OpenMain()
        ' reglagesa both shows the options and checks echellesa.
        f.reglagesa.PerformClick()
        Dim options = Colours()
        Assert.True(options.Visible And f.echellesa.Checked)
        options.rd.Value = 9 : options.gmin.Value = 5 : options.bmax.Value = 100
        options.initB.PerformClick()
        Assert.Equal({0D, 0D, 0D, -20D, 20D, -20D, 20D, -20D, 20D},
                     {options.rd.Value, options.gd.Value, options.bd.Value, options.rmin.Value, options.rmax.Value,
                      options.gmin.Value, options.gmax.Value, options.bmin.Value, options.bmax.Value})
        options.gd.Value = 7
        options.OKb.PerformClick()
        Assert.False(options.Visible)
        ' Colours returns the same rcolors instance, so OKb hides it and the edited value stays.
        Assert.Equal(7D, Colours().gd.Value)
    End Sub

    <Fact>
    Sub KeysHelpListsTheRenderersKeys()
        Dim f = OpenMain()
        ' commandes shows a single message box that lists the keys.
        Dim shown = Answer(Click(f.commandes), Accept)
        Assert.Single(shown)
        For Each key In {"z/u : zoom/unzoom", "a/d : increase/reduce the zoom factor", "s : save the coordinates", "Home : exit"}
            Assert.Contains(key, shown(0))
        Next
    End Sub
End Class
