Imports Fractor_GUI

' Jobs 10 to 12: launching the renderer, which here is the stand-in from stubs/, beside the runner.
Public Class LaunchTests
    ''' <summary>
    ''' Launching writes donnees.txt and the renderer writes clrscle.fc in this folder beside the
    ''' test runner.
    ''' </summary>
    ReadOnly renderer As String = Path.Combine(Application.StartupPath, "fractor")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so deleting both files here makes each test read
    ''' only its own launch's files.
    ''' </summary>
    Sub New()
        IO.File.Delete(Path.Combine(renderer, "donnees.txt"))
        IO.File.Delete(Path.Combine(renderer, "clrscle.fc"))
    End Sub

    ''' <summary>Clicks the button, then lets the window handle the renderer's exit.</summary>
    Function Launch(f As main, button As Button) As Action
        Return Sub()
                   button.PerformClick()
                   f.fp.WaitForExit()
                   Pump(1000)
               End Sub
    End Function

    Function Written(name As String) As String()
        Return IO.File.ReadAllLines(Path.Combine(renderer, name))
    End Function

    <Fact>
    Sub LaunchWritesTheConfigurationAndRunsTheRendererThere()
        Dim f = OpenMain()
        f.echellesa.Checked = True
        Colours().rd.Value = 250 : Colours().gd.Value = 0 : Colours().bd.Value = 100
        Colours().rmin.Value = 1 : Colours().rmax.Value = 10 : Colours().bmin.Value = 3 : Colours().bmax.Value = 3
        ' An E scale makes the window ask whether to save the scale, and No declines. The
        ' renderer's first colour is the start colour 250;0;100, and a blue step fixed at 3..3
        ' gives 103 in the second.
        Answer(Launch(f, f.lancer), Press("No"))
        Dim config = Written("donnees.txt")
        Assert.Equal({"E;250;0;100;1;10;-20;20;3;3", "J"}, {config(5), config(7)})
        Assert.Equal(0, f.fp.ExitCode)
        Dim scale = Written("clrscle.fc")
        Assert.Equal({"250;0;100", "103"}, {scale(0), scale(1).Split(";"c)(2)})

        ' Cancel on the warning for a Reverse type with niter above 8 starts no renderer.
        Dim started = f.fp.Id
        f.ftype.Text = "Reverse Julia" : f.niter.Value = 9
        Dim shown = Answer(Sub()
                               f.lancer.PerformClick()
                               Pump(1500)
                           End Sub, Press("Cancel"))
        Assert.Contains("niter is very high", shown.Single())
        Assert.Equal(started, f.fp.Id)
    End Sub

    <Fact>
    Sub FastDrawLaunchesASingleAdmissibleJuliaPoint()
        Dim f = OpenMain()
        f.tmultiple_active.Checked = True
        ' Fast draw writes N and a single point even with multiple mode checked, and it opens no
        ' dialog.
        Dim shown = Answer(Launch(f, f.rapide))
        Assert.Empty(shown)
        Dim config = Written("donnees.txt")
        Assert.Equal({"N", "J"}, {config(3), config(7)})
        Assert.Equal(f.pointcalcul_x.Text & ";" & f.pointcalcul_y.Text & ";", config(19))
        AssertAdmissible(config(19))
        Assert.Equal(0, f.fp.ExitCode)
    End Sub

    <Fact>
    Sub AfterARandomScaleTheUsedScaleCanBeSaved()
        Dim f = OpenMain()
        f.echelleh.Checked = True
        Dim copy = NewPath("used.fc")
        f.SaveFileDialog.FileName = copy
        ' The replies are Yes to the question, then Accept on the save dialog, which copies the
        ' used scale to its FileName.
        Dim shown = Answer(Launch(f, f.lancer), Press("Yes"), Accept)
        Assert.Equal("Do you want to save the colorscale?", shown(0))
        Assert.Equal(Written("clrscle.fc"), IO.File.ReadAllLines(copy))

        f.echellenb.Checked = True
        Assert.Empty(Answer(Launch(f, f.lancer)))
        Assert.Equal("I", Written("donnees.txt")(5))
    End Sub
End Class
