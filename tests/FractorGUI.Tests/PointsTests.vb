' Job 9: creating a file of random admissible Julia points.
Public Class PointsTests

    <Fact>
    Sub BothButtonsCreateTheAnsweredNumberOfAdmissiblePoints()
        Dim f = OpenMain()
        f.tmultiple_active.Checked = True
        ' Both buttons take the same path: a save dialog, then an input box titled "Random points"
        ' that asks how many points to create.
        For Each button In {f.points_browse, f.creer_points}
            Dim file = NewPath("points.txt")
            f.SaveFileDialog.FileName = file
            f.tmultiple_debut.Text = "5"
            Dim shown = Answer(Click(button), Accept, Type("3"))
            Assert.Equal("Random points", shown(1))
            Dim lines = IO.File.ReadAllLines(file)
            Assert.Equal(3, lines.Length)
            Assert.All(lines, AddressOf AssertAdmissible)
            ' The points path is filled in, and debut and fin become 1 and the count, replacing
            ' the 5.
            Assert.Equal({file, "1", "3"}, {f.points.Text, f.tmultiple_debut.Text, f.tmultiple_fin.Text})
        Next
    End Sub

    <Fact>
    Sub NonNumericAnswerCreatesAnEmptyFile()
        Dim f = OpenMain()
        f.tmultiple_active.Checked = True
        Dim file = NewPath("points.txt")
        f.SaveFileDialog.FileName = file
        ' A count that is not a number still leaves a file, with no points in it.
        Answer(Click(f.points_browse), Accept, Type("many"))
        Assert.Equal("", IO.File.ReadAllText(file))
    End Sub
End Class
