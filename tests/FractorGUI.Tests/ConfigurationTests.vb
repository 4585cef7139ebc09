Imports Fractor_GUI

' Jobs 7 and 8: saving the configuration and loading it back.
Public Class ConfigurationTests

    ''' <summary>
    ''' Sets the save dialog's file name before clicking sauvegarder, so that Accept, the first
    ''' reply, confirms the file dialog with that path. Any replies passed in answer the dialogs
    ''' that follow, in order, and Answer closes any dialogs beyond them.
    ''' </summary>
    Sub Save(f As main, file As String, ParamArray replies() As Action(Of Form))
        f.SaveFileDialog.FileName = file
        Answer(Click(f.sauvegarder), {Accept}.Concat(replies).ToArray())
    End Sub

    ''' <summary>
    ''' Loading follows the same path through the open dialog and the charger button, and only the
    ''' file dialog is answered.
    ''' </summary>
    Sub Load(f As main, file As String)
        f.OpenFileDialog.FileName = file
        Answer(Click(f.charger), Accept)
    End Sub

    <Fact>
    Sub SaveWritesEachSettingInOrder()
        Dim f = OpenMain()
        f.pleinecran.Checked = False
        f.pointcalcul_x.Text = "0.25" : f.pointcalcul_y.Text = "-0.5"
        f.vwin_x.Text = "640" : f.vwin_y.Text = "480"
        ' The comma is typed on purpose: the expected y window line reads "-1.5;1.75", so a save
        ' writes a dot decimal whatever was typed.
        f.ymin.Text = "-1,5"
        f.echellesa.Checked = True
        Colours().rd.Value = 10 : Colours().gd.Value = 20 : Colours().bd.Value = 30
        ' The bounds left untouched keep the values that initB restores in EditingTests (-20 and
        ' 20). The scale line is therefore E, then rd;gd;bd = 10;20;30, then a min;max pair for
        ' each channel: -5;20, -20;8 and 3;20.
        Colours().rmin.Value = -5 : Colours().gmax.Value = 8 : Colours().bmin.Value = 3
        Dim file = NewPath("config.txt")
        Save(f, file)
        ' Comment lines and value lines alternate, so each value sits at an odd index from 1 to
        ' 19, where the renderer reads them. Fields that are not set here keep the window's start
        ' values: the Julia type, points_.txt, the galerie path and 1.75 as the window bounds. The
        ' parameters line ends with a semicolon.
        Assert.Equal({"Plein Ecran O/N?", "N", "Multiples fractales O/N?", "N",
                      "Echelle de couleur? G-I/H/E/N/C (I = inversé, si échelle externe, mettre N;[nom_fichier]. Ex. N;couleur.txt E:voir plus loin C:Bud et Reverse)",
                      "E;10;20;30;-5;20;-20;8;3;20",
                      "Type de fractale (M=Mandelbrot, J=Julia, m=Reverse Mandelbrot, j=ReverseJulia, B=Buddhabrot, U=Buddhalia", "J",
                      "Emplacement de sauvegarde des points (touche [s] pour sauvegarder)", "points_.txt",
                      "Nom du fichier de sortie contenant deux %lf si julia", "galerie\Julia en %lf + %lfi.bmp",
                      "Taille de la fenêtre x;y ?", "640;480", "fenêtre x", "-1.75;1.75", "fenêtre y", "-1.5;1.75",
                      "Paramètres", "0.25;-0.5;"}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Sub SaveWritesEachTypesAndScalesLine()
        Dim f = OpenMain()
        ' Each case holds the ftype text, the expected type line and the expected scale line.
        ' Reverse and Buddha types append jmpval and niter to their letter, as in "m;0.5;4".
        ' Mandelbrot and Julia write the letter alone.
        Dim cases = {({"Mandelbrot", "M", "G"}), ({"Julia", "J", "I"}), ({"Reverse Mandelbrot", "m;0.5;4", "H"}),
                     ({"Reverse Julia", "j;0.5;4", "C"}), ({"Buddhabrot", "B;0.25;300", "N;/some/scale.fc"}), ({"Buddhalia", "U;0.25;300", "N;/some/scale.fc"})}
        ' This array pairs with cases by index: echellebn writes G, echellenb writes I, echelleh
        ' writes H, echellec writes C, and echellee writes N;path. The last two cases both use
        ' echellee.
        Dim scales As RadioButton() = {f.echellebn, f.echellenb, f.echelleh, f.echellec, f.echellee, f.echellee}
        f.echelle.Text = "/some/scale.fc"
        For i = 0 To cases.Length - 1
            f.ftype.Text = cases(i)(0)
            ' The first four cases expect 0.5 and 4 in their type lines, and the two Buddha cases
            ' expect 0.25 and 300.
            f.jmpval.Value = If(i < 4, 0.5D, 0.25D)
            f.niter.Value = If(i < 4, 4, 300)
            scales(i).Checked = True
            Dim file = NewPath("config.txt")
            Save(f, file)
            Dim lines = IO.File.ReadAllLines(file)
            Assert.Equal({cases(i)(2), cases(i)(1)}, {lines(5), lines(7)})
            ' Julia types add the computation point.
            Assert.Equal(If(cases(i)(0).EndsWith("lia"), 20, 18), lines.Length)
        Next

        f.tmultiple_active.Checked = True
        f.tmultiple_debut.Text = "3" : f.tmultiple_fin.Text = "9" : f.points.Text = "mine.txt"
        Dim multiple = NewPath("config.txt")
        Save(f, multiple)
        Dim written = IO.File.ReadAllLines(multiple)
        Assert.Equal("O", written(3))
        Assert.Equal({"Paramètres de tracé multiple : 1er tracé; dernier tracé; chemin du fichier (ssi tracé multiple)", "3;9;mine.txt"}, written.Skip(18))
    End Sub

    <Fact>
    Sub ReverseTypeWithHighNiterAsksBeforeSaving()
        Dim f = OpenMain()
        f.ftype.Text = "Reverse Julia"
        f.niter.Value = 9
        Dim file = NewPath("config.txt")
        ' Writing "kept" beforehand makes the dialog ask about replacing the file first. It also
        ' shows that Cancel on the warning leaves the file unwritten.
        IO.File.WriteAllText(file, "kept")
        f.SaveFileDialog.FileName = file
        ' The file dialog asks first whether to replace the existing file, then the warning comes.
        Dim shown = Answer(Click(f.sauvegarder), Accept, Accept, Press("Cancel"))
        Assert.Contains("niter is very high", shown.Last())
        Assert.Equal("kept", IO.File.ReadAllText(file))

        ' The replies are file dialog, replace confirmation, then OK on the warning, after which
        ' the save goes ahead. jmpval is 1 because choosing Reverse Julia reset it.
        Answer(Click(f.sauvegarder), Accept, Accept, Press("OK"))
        Assert.Equal("j;1;9", IO.File.ReadAllLines(file)(7))

        ' Eight is the edge: there is a warning at 9 and none at 8, so the warning needs niter
        ' above 8.
        f.niter.Value = 8
        Assert.DoesNotContain(Answer(Click(f.sauvegarder), Accept, Accept), Function(text) text.Contains("niter"))
        Assert.Equal("j;1;8", IO.File.ReadAllLines(file)(7))
    End Sub

    ''' <summary>Every field that save writes, and the enabled state of the multiple-mode fields.</summary>
    Function Fields(f As main) As String
        ' Everything is joined into one "|" string so that a single Assert.Equal compares all of
        ' it. The Enabled states show whether a load also applies the multiple-mode checkbox's
        ' enabling, not just its Checked value.
        Dim c = Colours()
        Return String.Join("|", f.pleinecran.Checked, f.tmultiple_active.Checked, f.tmultiple_debut.Enabled, f.points_browse.Enabled,
                           f.echellenb.Checked, f.echellebn.Checked, f.echelleh.Checked, f.echellesa.Checked, f.echellee.Checked, f.echellec.Checked, f.echelle.Text,
                           c.rd.Value, c.gd.Value, c.bd.Value, c.rmin.Value, c.rmax.Value, c.gmin.Value, c.gmax.Value, c.bmin.Value, c.bmax.Value,
                           f.ftype.Text, f.jmpval.Value, f.niter.Value, f.pointssauv.Text, f.fsortie.Text, f.vwin_x.Text, f.vwin_y.Text,
                           f.xmin.Text, f.xmax.Text, f.ymin.Text, f.ymax.Text, f.pointcalcul_x.Text, f.pointcalcul_y.Text,
                           f.tmultiple_debut.Text, f.tmultiple_fin.Text, f.points.Text)
    End Function

    <Fact>
    Sub LoadGivesBackEverySavedField()
        ' Single point, fullscreen and multiple mode off, loaded over a window where both are checked.
        Dim f = OpenMain()
        f.pleinecran.Checked = False
        f.ftype.Text = "Reverse Julia"
        f.jmpval.Value = 0.75D : f.niter.Value = 6
        f.echellesa.Checked = True
        Colours().rd.Value = 1 : Colours().gd.Value = 2 : Colours().bd.Value = 3 : Colours().rmin.Value = -4
        Colours().rmax.Value = 5 : Colours().gmin.Value = -6 : Colours().gmax.Value = 7 : Colours().bmin.Value = -8 : Colours().bmax.Value = 9
        f.pointssauv.Text = "saved.txt" : f.fsortie.Text = "out %lf %lf.bmp" : f.vwin_x.Text = "800" : f.vwin_y.Text = "600"
        f.xmin.Text = "-1" : f.xmax.Text = "0.5" : f.ymin.Text = "-0.25" : f.ymax.Text = "0.75"
        f.pointcalcul_x.Text = "0.3" : f.pointcalcul_y.Text = "-0.01"
        Dim onePoint = NewPath("single.txt")
        Save(f, onePoint)
        ' The expected string is taken from the window that saved the file, after the save.
        Dim expected = Fields(f)
        ' OpenMain clears My.Forms' main and rcolors, so the new window and the colour options
        ' hold no values from the save. Anything that matches afterwards must have come from the
        ' file.
        f = OpenMain()
        ' Multiple mode is checked before loading, so the load must clear it.
        f.tmultiple_active.Checked = True
        Load(f, onePoint)
        Assert.Equal(expected, Fields(f))

        ' Multiple mode and fullscreen on, with an external scale, loaded over a window where both are off.
        f = OpenMain()
        f.ftype.Text = "Buddhalia"
        f.jmpval.Value = 0.125D : f.niter.Value = 1000
        f.tmultiple_active.Checked = True
        f.tmultiple_debut.Text = "2" : f.tmultiple_fin.Text = "7" : f.points.Text = "/data/points.txt"
        ' The scale path contains a space, so the whole external path must come back intact.
        f.echellee.Checked = True : f.echelle.Text = "/data/my scale.fc"
        Dim multiple = NewPath("multiple.txt")
        Save(f, multiple)
        expected = Fields(f)
        f = OpenMain()
        ' Each setting here is the opposite of the saved file, so every field must be set by the
        ' load.
        f.pleinecran.Checked = False
        f.ftype.Text = "Mandelbrot"
        Load(f, multiple)
        Assert.Equal(expected, Fields(f))
    End Sub
End Class
